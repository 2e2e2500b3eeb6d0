' Builds an editor panel by reflection. PopulatePanel walks the public instance fields of an
' object and asks CreateEditor for a control per field, stacking a caption and that control per
' row inside a scrolling body. Each editor's handler passes its new value to Commit, which writes
' it into the object kept in m_Source and raises ItemChanged only when the value differs. A header
' sits above the body and can carry a button that collapses the body down to the header.
Imports System.Reflection

Namespace XMLPanelControls

    ''' <summary>
    ''' Shows the public fields of an object as editable rows (text, check box or list for an
    ''' enum) in a section of a host panel; each edit is written back to the object (text when the
    ''' field is left or validated) and raises ItemChanged.
    ''' </summary>
    Public Class XMLSchemaPanelContainer
        Inherits Panel

        ''' <summary>
        ''' When False only the text fields are shown.
        ''' </summary>
        Public M_Detailed As Boolean
        ''' <summary>
        ''' Read while PopulatePanel builds the header, so it must be set before that call or no
        ''' collapse button appears.
        ''' </summary>
        Public AddCollapseButton As Boolean
        Public Event ItemChanged()

        Private m_Source As Object
        Private m_Body As New Panel
        Private m_ExpandedHeight As Integer

        Public Sub PopulatePanel(ByVal Source As Object, ByVal Host As Control, ByVal PanelSize As Size, Optional ByVal FieldDockStyle As DockStyle = DockStyle.Top)
            m_Source = Source
            Me.Size = PanelSize
            Me.Dock = FieldDockStyle
            Me.BorderStyle = BorderStyle.FixedSingle
            m_ExpandedHeight = PanelSize.Height
            m_Body.Dock = DockStyle.Fill
            m_Body.AutoScroll = True
            Me.Controls.Add(m_Body)

            Dim Top As Integer = 2
            ' Fields that get no editor take no row and no vertical space; each shown row sits 26
            ' pixels below the last, starting at 2.
            For Each Field As FieldInfo In Source.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                Dim Editor As Control = CreateEditor(Field)
                If Editor Is Nothing Then Continue For
                Dim Caption As New Label With {.Text = Field.Name, .Left = 4, .Top = Top + 3, .Width = 140}
                ' Editors start at 150, after the 140-wide caption; width is panel width less 170,
                ' at least 120, so a 400-wide panel gives 230.
                Editor.Left = 150 : Editor.Top = Top : Editor.Width = Math.Max(120, PanelSize.Width - 170)
                Editor.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
                Editor.Tag = Field
                m_Body.Controls.Add(Caption)
                m_Body.Controls.Add(Editor)
                Top += 26
            Next

            Dim Header As New Label With {.Dock = DockStyle.Top, .Height = 20, .BackColor = SystemColors.ControlLight, .Font = New Font(Me.Font, FontStyle.Bold)}
            Dim NameField As FieldInfo = Source.GetType.GetField("Name")
            Header.Text = IIf(NameField IsNot Nothing, CStr(NameField.GetValue(Source)), Source.GetType.Name)
            If AddCollapseButton Then
                Dim Toggle As New Button With {.Text = "-", .Width = 20, .Dock = DockStyle.Right, .FlatStyle = FlatStyle.Flat}
                AddHandler Toggle.Click, Sub()
                                             m_Body.Visible = Not m_Body.Visible
                                             Toggle.Text = IIf(m_Body.Visible, "-", "+")
                                             Me.Height = IIf(m_Body.Visible, m_ExpandedHeight, Header.Height + 2)
                                         End Sub
                Header.Controls.Add(Toggle)
            End If
            ' Added after the Fill-docked body so docking lays the header out first and the body
            ' fills only the space beneath it.
            Me.Controls.Add(Header)
            Host.Controls.Add(Me)
            ' Moving this panel to the front of the host's z-order makes top docking place it
            ' below the panels already there.
            Me.BringToFront()
        End Sub

        Private Function CreateEditor(ByVal Field As FieldInfo) As Control
            Dim Value As Object = Field.GetValue(m_Source)
            If Field.FieldType Is GetType(String) Then
                Dim Box As New TextBox With {.Text = CStr(Value)}
                ' Text fields show in every mode and commit on Validated, so the value is written
                ' when focus leaves the box, not per keystroke.
                AddHandler Box.Validated, Sub() Commit(Field, Box.Text)
                Return Box
            End If
            ' Non-text fields get an editor only when M_Detailed is True; otherwise Nothing comes
            ' back and PopulatePanel skips the field.
            If Not M_Detailed Then Return Nothing
            If Field.FieldType Is GetType(Boolean) Then
                Dim Check As New CheckBox With {.Checked = CBool(Value)}
                AddHandler Check.CheckedChanged, Sub() Commit(Field, Check.Checked)
                Return Check
            ElseIf Field.FieldType.IsEnum Then
                Dim List As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                List.Items.AddRange([Enum].GetNames(Field.FieldType))
                List.SelectedItem = [Enum].GetName(Field.FieldType, Value)
                ' Parses the chosen name back into the enum type so SetValue receives the field's
                ' own type rather than a string.
                AddHandler List.SelectedIndexChanged, Sub() Commit(Field, [Enum].Parse(Field.FieldType, CStr(List.SelectedItem)))
                Return List
            ElseIf Field.FieldType.IsPrimitive Then
                Dim Box As New TextBox With {.Text = CStr(Value)}
                AddHandler Box.Validated, Sub()
                                              Try
                                                  ' Converts the text to the field's own type; text
                                                  ' that cannot convert is not committed and the box
                                                  ' reverts to the stored value.
                                                  Commit(Field, Convert.ChangeType(Box.Text, Field.FieldType))
                                              Catch
                                                  Box.Text = CStr(Field.GetValue(m_Source))
                                              End Try
                                          End Sub
                Return Box
            End If
            Return Nothing
        End Function

        Private Sub Commit(ByVal Field As FieldInfo, ByVal Value As Object)
            ' Equals compares boxed values by type and content, so committing the value already
            ' held raises no ItemChanged.
            If Object.Equals(Field.GetValue(m_Source), Value) Then Return
            Field.SetValue(m_Source, Value)
            RaiseEvent ItemChanged()
        End Sub
    End Class

End Namespace
