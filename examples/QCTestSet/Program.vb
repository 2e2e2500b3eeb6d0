' Does the host's part for QCTestSetControl: writes a small test set file for the Quality Center stand-in,
' shows the control on a form and drives its jobs: UpdateSource, SelectObject, RefreshList and a double-click.
Imports System.Configuration
Imports System.IO
Imports TDAPIOLELib
Imports TeltaRio

''' <summary>
''' The jobs run in order from the form's Shown handler, after the file below is written. This means
''' every call acts on a control that is already on screen. It also means the Sample file is in
''' place before the first job starts.
''' </summary>
Module Program

    ''' <summary>
    ''' Sample is one folder holding two test sets. The second set's first test has two runs and its
    ''' second test has none. That gives the later SelectObject and double-click calls a row with
    ''' runs to act on.
    ''' </summary>
    Public Const Sample As String = "<QC><Folder Name=""Root\Release 1"">" &
        "<TestSet ID=""5"" Name=""Smoke""><Test Name=""[1]Ping"" Type=""MANUAL"" Status=""Passed"" TS_RESPONSIBLE=""alice""><Run Name=""Run_1"" Status=""Passed"" RN_DURATION=""3""/></Test></TestSet>" &
        "<TestSet ID=""7"" Name=""Regression"">" &
        "<Test Name=""[1]GetQuote"" Type=""QUICKTEST_TEST"" Status=""Failed"" TS_RESPONSIBLE=""bob""><Run Name=""Run_2"" Status=""Failed"" RN_DURATION=""12""/><Run Name=""Run_3"" Status=""Failed"" RN_DURATION=""9""/></Test>" &
        "<Test Name=""[1]PlaceOrder"" Type=""MANUAL"" Status=""No Run"" TS_RESPONSIBLE=""carol""/>" &
        "</TestSet></Folder></QC>"

    Sub Main(ByVal args As String())
        ' The file name comes from the app setting TDAPIOLELib.TestSetFile, resolved against the
        ' executable's folder.
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("TDAPIOLELib.TestSetFile"))
        System.IO.File.WriteAllText(file, Sample)

        Dim form As New Form With {.Text = "Quality Center test set", .Width = 780, .Height = 400}
        Dim control As New QCTestSetControl With {.Dock = DockStyle.Fill}
        form.Controls.Add(control)
        AddHandler control.SelectedTestSetInstanceChanged, Sub(t As TSTest) Console.WriteLine("Selected: " & t.Name)
        AddHandler form.Shown, Sub()
                                   Dim testSet As TestSet = Nothing
                                   ' The loop keeps the last item that NewList returns for the
                                   ' name. If NewList returns none, testSet stays Nothing and
                                   ' UpdateSource is given Nothing.
                                   For Each ts As TestSet In New TestSetFactory().NewList("Regression")
                                       testSet = ts
                                   Next
                                   control.UpdateSource(testSet)
                                   ' The first child of the control is cast to ListView. Each row
                                   ' is assumed to have at least four sub-items, because sub-items
                                   ' 0 to 3 are read from every row.
                                   For Each row As ListViewItem In CType(control.Controls(0), ListView).Items
                                       Console.WriteLine("Listed: " & row.SubItems(0).Text & " | " & row.SubItems(1).Text & " | " & row.SubItems(2).Text & " | " & row.SubItems(3).Text)
                                   Next
                                   Dim active As TSTest = Nothing
                                   ' One listed name and one name absent from Sample print both
                                   ' outcomes of SelectObject.
                                   Console.WriteLine("SelectObject [1]GetQuote: " & control.SelectObject("[1]GetQuote", active))
                                   Console.WriteLine("SelectObject [1]Missing: " & control.SelectObject("[1]Missing", active))
                                   ' RefreshList runs before the second select, so the
                                   ' double-click below acts on a row selected in the refreshed
                                   ' list.
                                   control.RefreshList()
                                   control.SelectObject("[1]GetQuote", active)
                                   ' A double-click on the selected row lists its runs on the console.
                                   GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control.Controls(0), {EventArgs.Empty})
                                   ' With /auto the form closes itself once the jobs are done, so
                                   ' Application.Run returns without any user input.
                                   If args.Length > 0 AndAlso args(0) = "/auto" Then form.Close()
                               End Sub
        Application.Run(form)
    End Sub

End Module
