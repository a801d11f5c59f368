' Copies a DataGridView's columns and cell values into a new DataSet holding one table with the
' given name. If anything throws, it shows an error box and returns Nothing.
Imports System.Windows.Forms

Module Module_DatagridviewToDataset
    Public Function DatagridviewToDataset(ByVal dgv As DataGridView, ByVal TableName As String) As DataSet
        Try
            Dim ds As DataSet = New DataSet
            ds.Tables.Clear()
            ds.Tables.Add(TableName)

            For Each col As DataGridViewColumn In dgv.Columns
                Dim dc As DataColumn = New DataColumn(col.Name)
                ds.Tables(TableName).Columns.Add(dc)
            Next

            Dim j As Integer = dgv.Columns.Count - 1
            ' Stops one row short of Rows.Count, so the grid's last row (the new-row placeholder
            ' when adding rows is allowed) is not copied.
            For k As Integer = 0 To dgv.Rows.Count - 1 - 1
                Dim dr As DataRow
                dr = ds.Tables(TableName).Rows.Add
                For Each col As DataGridViewColumn In dgv.Columns
                    ' Table columns were added in grid-column order, so col.Index addresses the
                    ' same column in both.
                    dr(col.Index) = dgv.Rows(k).Cells(col.Index).Value
                Next
            Next
            Return ds
        Catch ex As Exception
            MessageBox.Show("Error Converting from DataGridView" + If(ex.InnerException, ex).ToString, "Error Converting from DataGridView", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End Try
    End Function
End Module
