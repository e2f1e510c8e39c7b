''' <summary>
''' The modal look-up that HelpShow shows: the row of sValue in column sField starts selected;
''' Enter, double-click or OK chooses the current row, Esc, Cancel or closing chooses nothing.
''' </summary>
Public Class HelpList
    Friend sField As String = ""
    Friend sValue As String = ""

    Private Sub HelpList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For Each row As DataGridViewRow In DataGridView1.Rows
            If Trim(row.Cells(sField).Value.ToString) = Trim(sValue) Then
                DataGridView1.CurrentCell = row.Cells(0)
            End If
        Next
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' The grid would take Enter to move down a row; here it chooses the current row.
        If keyData = Keys.Enter Then
            Me.DialogResult = DialogResult.OK
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
End Class
