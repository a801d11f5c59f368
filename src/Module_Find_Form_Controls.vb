' Walks a control tree depth first and appends one ControlData entry per recognized control to a
' caller-supplied list, holding its name, a property name and that property's current value.
' FindControls captures text, selection index and Enabled state, while FindControls2 captures
' Enabled for most types and Visible for check boxes. Both recurse only into controls that match
' none of the listed types and have children. Nothing is cleared first, so repeated calls on one
' list keep appending.
Imports System.Drawing.Color

Module Module_Find_Form_Controls

    ''' <summary>
    ''' The list is filled in place, and controls that share a name each produce a separate entry.
    ''' </summary>
    Public Sub FindControls(cont As Control, EntityData_of_FormControls As List(Of ControlData))


        For Each c As Control In cont.Controls

            ' The ElseIf chain takes the first matching type, so a matched control is recorded but
            ' its own children are never visited.
            If TypeOf c Is TextBox Then
                Dim entry As New ControlData With {
                .ControlName = c.Name,
                .ControlProperty = ("Text"),
                .ActualControlData = (c.Text)}
                EntityData_of_FormControls.Add(entry)
            ElseIf TypeOf c Is ComboBox Then
                Dim cboInput As ComboBox = c
                ' SelectedIndex is an Integer, so this test always passes and a box with no
                ' selection is recorded as "-1".
                If Not IsNothing(cboInput.SelectedIndex) Then
                    Dim entry As New ControlData With {
                        .ControlName = c.Name,
                        .ControlProperty = ("SelectedIndex"),
                        .ActualControlData = (cboInput.SelectedIndex.ToString)}
                    EntityData_of_FormControls.Add(entry)
                End If

            ElseIf TypeOf c Is Label Then
                Dim lblInput As Label = c
                If Not IsNothing(lblInput.Text) Then
                    Dim entry As New ControlData With {
                   .ControlName = c.Name,
                   .ControlProperty = ("Text"),
                   .ActualControlData = (lblInput.Text)}
                    EntityData_of_FormControls.Add(entry)

                End If
            ElseIf TypeOf c Is CheckBox Then
                Dim chkInput As CheckBox = c
                Dim entry As New ControlData With {
                .ControlName = c.Name,
                .ControlProperty = ("Enabled"),
                .ActualControlData = (chkInput.Enabled)}
                EntityData_of_FormControls.Add(entry)
            ElseIf TypeOf c Is Button Then
                Dim btnInput As Button = c
                If Not IsNothing(btnInput.Enabled) Then
                    Dim entry As New ControlData With {
                  .ControlName = c.Name,
                  .ControlProperty = ("Enabled"),
                  .ActualControlData = (btnInput.Enabled)}
                    EntityData_of_FormControls.Add(entry)

                End If
            ElseIf TypeOf c Is PictureBox Then
                Dim picInput As PictureBox = c
                If Not IsNothing(picInput.Enabled) Then
                    Dim entry As New ControlData With {
                  .ControlName = c.Name,
                  .ControlProperty = ("Enabled"),
                  .ActualControlData = (picInput.Enabled)}
                    EntityData_of_FormControls.Add(entry)

                End If

            ElseIf c.HasChildren Then
                FindControls(c, EntityData_of_FormControls)
            End If
        Next


    End Sub

    ''' <summary>
    ''' Same depth-first walk as FindControls, but records Enabled for text boxes, combo boxes and
    ''' labels and Visible for check boxes. Buttons and picture boxes have no branch here, so they
    ''' are only recursed into if they have children.
    ''' </summary>
    Public Sub FindControls2(cont As Control, EntityData_of_FormControls2 As List(Of ControlData))

        For Each c As Control In cont.Controls

            If TypeOf c Is TextBox Then
                Dim entry As New ControlData With {
                .ControlName = c.Name,
                .ControlProperty = ("Enabled"),
                .ActualControlData = (c.Enabled)}
                EntityData_of_FormControls2.Add(entry)

            ElseIf TypeOf c Is ComboBox Then
                Dim cboInput As ComboBox = c
                Dim entry As New ControlData With {
                .ControlName = c.Name,
                .ControlProperty = ("Enabled"),
                .ActualControlData = (cboInput.Enabled)}
                EntityData_of_FormControls2.Add(entry)
            ElseIf TypeOf c Is CheckBox Then
                Dim chkInput As CheckBox = c
                ' Visible is a Boolean, so every check box is recorded.
                If Not IsNothing(chkInput.Visible) Then

                    Dim entry As New ControlData With {
                .ControlName = c.Name,
                .ControlProperty = ("Visible"),
                .ActualControlData = (chkInput.Visible)}
                    EntityData_of_FormControls2.Add(entry)
                End If

            ElseIf TypeOf c Is Label Then
                Dim lblInput As Label = c
                If Not IsNothing(lblInput.Enabled) Then
                    Dim entry As New ControlData With {
                  .ControlName = c.Name,
                  .ControlProperty = ("Enabled"),
                  .ActualControlData = (lblInput.Enabled)}
                    EntityData_of_FormControls2.Add(entry)
                End If

            ElseIf c.HasChildren Then
                FindControls2(c, EntityData_of_FormControls2)
            End If
        Next

    End Sub

End Module
