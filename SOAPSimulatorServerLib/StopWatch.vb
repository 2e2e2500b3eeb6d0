Option Strict On
Option Explicit On 

Imports System
Imports System.Runtime.InteropServices

''' <summary>
''' Measures elapsed whole seconds from the framework's high-resolution counter (Diagnostics.Stopwatch); call Reset
''' before Peek, or Peek measures from a start of zero.
''' </summary>
<Serializable()> _
    Public NotInheritable Class StopWatch

#Region " Private Variables "

    'Hold startTime
    Private m_StartTime As Long
    Private m_Frequency As Long

    Private Property StartTime() As Long
        Get
            Return m_StartTime
        End Get
        Set(ByVal value As Long)
            m_StartTime = value
        End Set
    End Property

    Private Property Frequency() As Long
        Get
            Return m_Frequency
        End Get
        Set(ByVal value As Long)
            m_Frequency = value
        End Set
    End Property

#End Region

#Region " Private API Declarations "

    ' The counter and its frequency come from System.Diagnostics.Stopwatch (no kernel32 here).

#End Region

#Region " Methods And Functions "

    Public Sub Reset()

        StartTime = GetValue()

    End Sub

    Public Function Peek() As Long

        ' Counts since Reset are divided by counts per second and rounded by CLng to the nearest
        ' whole number, with halves going to even. Example: 25,000,000 counts at 10,000,000 per
        ' second is 2.5, which returns 2.
        Return CLng((GetValue() - Me.StartTime) / CDbl(GetFrequency()))

    End Function

    Public Function GetValue() As Long

        Dim tmp As Long
        tmp = System.Diagnostics.Stopwatch.GetTimestamp()
        Return tmp

    End Function

    Private Function GetFrequency() As Long
        Dim tmp As Long
        tmp = System.Diagnostics.Stopwatch.Frequency
        Return tmp
    End Function

#End Region

End Class
