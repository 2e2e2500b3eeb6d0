' Checks QCTestSetControl against a small XML test-set file. Shown writes the sample to a temp
' file, loads the "Regression" set through TestSetFactory, passes each result to UpdateSource, and
' returns the control along with its inner ListView. Each test then checks one behaviour on that
' shared setup: the listed rows, refreshing, selecting by name, or the double-click output.
Imports TDAPIOLELib
Imports TeltaRio

' 020's QCTestSetControl over the Quality Center stand-in's test-set file.
Public Class TeltaRioTests

    ''' <summary>
    ''' Only "Regression" should be listed, so the "Smoke" set is a decoy. Of Regression's two
    ''' instances, only the first has a Run, which the double-click test expects to see.
    ''' </summary>
    Private Const Sample As String = "<QC><Folder Name=""Root"">" &
        "<TestSet ID=""5"" Name=""Smoke""><Test Name=""[1]Ping"" Type=""MANUAL"" Status=""Passed"" TS_RESPONSIBLE=""alice""/></TestSet>" &
        "<TestSet ID=""7"" Name=""Regression"">" &
        "<Test Name=""[1]GetQuote"" Type=""QUICKTEST_TEST"" Status=""Failed"" TS_RESPONSIBLE=""bob""><Run Name=""Run_2"" Status=""Failed"" RN_DURATION=""12""/></Test>" &
        "<Test Name=""[1]PlaceOrder"" Type=""MANUAL"" Status=""No Run"" TS_RESPONSIBLE=""carol""/>" &
        "</TestSet></Folder></QC>"

    Private Shared Function Shown(ByRef list As ListView) As QCTestSetControl
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllText(file, Sample)
        Dim c As New QCTestSetControl()
        ' Reading Handle creates the control's window before any data is loaded. The string result
        ' is thrown away.
        c.Handle.ToString()
        For Each ts As TestSet In New TestSetFactory(file).NewList("Regression")
            c.UpdateSource(ts)
        Next
        ' This assumes the ListView is the control's first child control.
        list = CType(c.Controls(0), ListView)
        Return c
    End Function

    <Fact>
    Public Sub UpdateSource_ListsOnlyTheTestSetsInstancesInColumnOrder()
        Dim list As ListView = Nothing
        Shown(list)
        Assert.Equal(2, list.Items.Count)
        Dim row = list.Items(0).SubItems
        ' Columns appear in this order: name, type, responsible, status.
        Assert.Equal({"[1]GetQuote", "QUICKTEST_TEST", "bob", "Failed"}, {row(0).Text, row(1).Text, row(2).Text, row(3).Text})
        Assert.Equal("[1]PlaceOrder", list.Items(1).Text)
    End Sub

    <Fact>
    Public Sub RefreshList_ReplacesTheRowsInsteadOfAddingToThem()
        Dim list As ListView = Nothing
        Dim c = Shown(list)
        ' The count stays at 2 after a refresh, which shows the old rows are cleared rather than
        ' added to.
        c.RefreshList()
        Assert.Equal(2, list.Items.Count)
    End Sub

    <Fact>
    Public Sub SelectObject_SelectsRaisesAndReturnsTheMatchOnlyWhenFound()
        Dim list As ListView = Nothing
        Dim c = Shown(list)
        Dim raised As New List(Of String)
        AddHandler c.SelectedTestSetInstanceChanged, Sub(t As TSTest) raised.Add(t.Name)
        Dim active As TSTest = Nothing
        Assert.True(c.SelectObject("[1]PlaceOrder", active))
        Assert.Equal("[1]PlaceOrder", active.Name)
        Assert.True(list.Items(1).Selected)
        Assert.Contains("[1]PlaceOrder", raised)
        ' The match needs the full name, including its "[1]" prefix. A failed lookup leaves active
        ' holding its earlier value.
        Assert.False(c.SelectObject("PlaceOrder", active))
        Assert.Equal("[1]PlaceOrder", active.Name)
    End Sub

    <Fact>
    Public Sub DoubleClick_WritesTheSelectedInstancesRuns()
        Dim list As ListView = Nothing
        Dim c = Shown(list)
        c.SelectObject("[1]GetQuote", Nothing)
        Dim out As New StringWriter()
        Dim old = Console.Out
        Console.SetOut(out)
        Try
            ' OnDoubleClick is protected, so it is called through reflection to fake a user
            ' double-click.
            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {EventArgs.Empty})
        Finally
            ' Console.Out is restored in Finally so later tests still write to the real console.
            Console.SetOut(old)
        End Try
        ' Splitting on both CR and LF and dropping empty entries accepts either newline style.
        Assert.Equal({"Run_2", "Failed", "12"}, out.ToString().Split({vbLf, vbCr}, StringSplitOptions.RemoveEmptyEntries))
    End Sub

End Class
