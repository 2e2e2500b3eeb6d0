Imports TDAPIOLELib
Imports System.Windows.Forms


Public Class QCTestSetControl

    Dim Null As DBNull
    ''' <summary>
    ''' Holds the test set whose instances are listed. RefreshList reads it, so UpdateSource must
    ''' set it before any refresh.
    ''' </summary>
    Public M_TestSet As TestSet

    ''' <summary>
    ''' Raised with the TSTest kept in a row's Tag, both when the user changes the selection and
    ''' when SelectObject picks a row.
    ''' </summary>
    Public Event SelectedTestSetInstanceChanged(ByVal sender As TSTest)

    Public Sub UpdateSource(ByRef iTestSet As TestSet)

        Me.M_TestSet = iTestSet
        RefreshList()

    End Sub

    ''' <summary>
    ''' Compares Name exactly against the first column, the instance name. Only the first matching
    ''' row is selected and passed back through ActiveObject; with no match, ActiveObject is left as
    ''' it was.
    ''' </summary>
    Public Function SelectObject(ByVal Name As String, ByRef ActiveObject As TSTest) As Boolean
        Dim Item As ListViewItem

        'select the item in the list that has
        'the same name, with activeobject

        For Each Item In lTestInstances.Items
            If Item.SubItems(0).Text = Name Then
                Item.Selected = True
                ActiveObject = Item.Tag
                RaiseEvent SelectedTestSetInstanceChanged(Item.Tag)
                Return True

            End If
        Next

    End Function

    Public Sub RefreshList()


        Try
            Dim TestInstance As TSTest
            Dim lTests As List
            Dim TestFolder As TestSetFolder
            Dim TestSet As TestSet


            ' Instances are gathered from the whole folder that holds the test set, then filtered
            ' by ID below.
            TestFolder = M_TestSet.TestSetFolder

            lTests = TestFolder.FindTestInstances("", False, "")

            Me.lTestInstances.Items.Clear()
            If lTests IsNot Null Then

                For Each TestInstance In lTests

                    TestSet = TestInstance.TestSet

                    ' Keeps only instances of M_TestSet; for example, if the folder holds sets 5
                    ' and 7 and M_TestSet.ID is 7, only set 7's instances are shown.
                    If TestSet.ID = M_TestSet.ID Then

                        ' Add the tc to the result list

                        Dim row As ListViewItem

                        ' The values follow the designer's column order: name, type, tester (the
                        ' TS_RESPONSIBLE field) and status. The two trailing Nothing entries have
                        ' no matching column.
                        row = New ListViewItem(New String() {TestInstance.Name, _
                                                             TestInstance.Type, _
                                                             TestInstance.Field("TS_RESPONSIBLE"), _
                                                             TestInstance.Status, _
                                                             Nothing, _
                                                             Nothing})

                        ' The TSTest is kept in Tag so the selection handlers and SelectObject can
                        ' return it without another query.
                        row.Tag = TestInstance

                        Me.lTestInstances.Items.Add(row)

                    End If
                Next
            End If
        Catch ex As Exception
            ' A failure after the Clear above leaves the list empty or only partly filled.
            MsgBox(ex.ToString, MsgBoxStyle.Information)

        End Try
    End Sub
    Private Sub lTestInstances_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lTestInstances.DoubleClick

        Dim TestInstance As TSTest
        Dim RunFactory As TDAPIOLELib.RunFactory
        Dim Runs As List
        Dim SelectedItem As ListViewItem

        ' MultiSelect is off, so this loop runs for at most one row.
        For Each SelectedItem In lTestInstances.SelectedItems

            TestInstance = SelectedItem.Tag
            RunFactory = TestInstance.RunFactory
            ' Each run's name, status and RN_DURATION field are written to the console.
            Runs = RunFactory.NewList("")

            Dim Run As Run
            For Each Run In Runs

                Console.WriteLine(Run.Name)
                Console.WriteLine(Run.Status)

                Console.WriteLine(Run.Field("RN_DURATION"))

            Next
        Next
    End Sub

    Private Sub lTestInstances_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lTestInstances.SelectedIndexChanged
        Dim SelectedItem As System.Windows.Forms.ListViewItem
        ' Reports only the first selected row. When the selection is cleared, the loop does not
        ' run and no event is raised.
        For Each SelectedItem In Me.lTestInstances.SelectedItems
            RaiseEvent SelectedTestSetInstanceChanged(SelectedItem.Tag)
            Exit For

        Next
    End Sub

End Class
