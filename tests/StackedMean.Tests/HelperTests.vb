Imports Stacked_Mean

Public Class HelperTests

    <Fact>
    Public Sub H1_FindControls_record_control_states()
        Dim form As New Panel
        Dim inner As New Panel
        inner.Controls.Add(New TextBox With {.Name = "tb", .Text = "12.5"})
        Dim check As New CheckBox With {.Name = "chk", .Enabled = False}
        inner.Controls.Add(check)
        form.Controls.Add(inner)
        Dim combo As New ComboBox With {.Name = "cb"}
        form.Controls.Add(combo)
        form.Controls.Add(New Label With {.Name = "lbl", .Text = "BG"})
        form.Controls.Add(New Button With {.Name = "btn"})

        Dim states As New List(Of ControlData)
        ' The expected order is depth first: the nested panel's controls come before the form's
        ' later ones, and neither panel gets a record of its own.
        Module_Find_Form_Controls.FindControls(form, states)
        ' FindControls records one property per kind: Text of text boxes and labels, Enabled of
        ' check boxes and buttons, and SelectedIndex of combo boxes, where -1 is a combo with
        ' nothing selected.
        Assert.Equal({"tb Text 12.5", "chk Enabled False", "cb SelectedIndex -1", "lbl Text BG", "btn Enabled True"},
                     states.Select(Function(s) s.ControlName & " " & s.ControlProperty & " " & s.ActualControlData))

        Dim states2 As New List(Of ControlData)
        ' FindControls2 records Enabled instead, Visible for the check box, and nothing for the
        ' button.
        Module_Find_Form_Controls.FindControls2(form, states2)
        Assert.Equal({"tb Enabled True", "chk Visible " & check.Visible, "cb Enabled True", "lbl Enabled True"},
                     states2.Select(Function(s) s.ControlName & " " & s.ControlProperty & " " & s.ActualControlData))
    End Sub

    <Fact>
    Public Sub H2_String_array_round_trips_through_XML()
        Dim file_name = Ui.DataFile("settings.xml")
        ' The trailing empty string must come back as an element of its own, so the loaded array
        ' has three entries.
        OneDArrayString_ReadWrite_Xml.Save(file_name, "Depth", "GR", "")
        Assert.Equal({"Depth", "GR", ""}, OneDArrayString_ReadWrite_Xml.Load(Of String)(file_name))
    End Sub

    <Fact>
    Public Sub H3_DatagridviewToDataset_copies_the_grid()
        Ui.OpenData(Ui.DataFile("table.txt", "A B", "1 2", "3 4"))
        Ui.Run(Sub()
                   ' The file's first line becomes the column names A and B, and the second
                   ' argument names the table.
                   Dim data = Module_DatagridviewToDataset.DatagridviewToDataset(Ui.Forms.Stacked_mean.DataGridView1, "data")
                   Dim table = data.Tables("data")
                   Assert.Equal({"A", "B"}, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                   Assert.Equal({"1 2", "3 4"}, table.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
               End Sub)
    End Sub
End Class
