' Appends timestamped messages to a file the caller names, keeping only those within one shared
' level that is read once from application settings.
Imports Microsoft.VisualBasic
Imports System
Imports System.IO

Public Class Logging

    Public Shared GlobalLevel As LoggingLevelEnum

    Shared Sub New()
        Try
            ' A missing or unknown LoggingLevel makes Enum.Parse throw, so Warning is used.
            GlobalLevel = [Enum].Parse(GetType(LoggingLevelEnum), System.Configuration.ConfigurationSettings.AppSettings("LoggingLevel"))
        Catch ex As Exception
            GlobalLevel = LoggingLevelEnum.Warning
        End Try
    End Sub

    Public Shared Sub WriteDebugLogMessage(ByVal Message As String, ByVal Level As LoggingLevelEnum, ByVal LogFilePath As String)
        ' With GlobalLevel set to Info, Warning and Info messages are written and Debug messages
        ' are dropped.
        If Level <= GlobalLevel Then
            Dim LogStr As String = Level.ToString + ": " + DateTime.Now.ToShortDateString + " " + DateTime.Now.ToShortTimeString + ": " + Message + vbCrLf
            Dim sw As StreamWriter = New StreamWriter(LogFilePath, True)
            sw.Write(LogStr)
            sw.Flush()
            sw.Close()
        End If
    End Sub

    Public Enum LoggingLevelEnum
        Warning = 0
        Info = 1
        Debug = 2
    End Enum

End Class
