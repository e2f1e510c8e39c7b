''' <summary>
''' Releases goods in transit: lists the INTSTK lines of one document of branch sLinkBranch and
''' saves their released quantities. It sets MWMSRel_update once it has saved, so that the list
''' that opened it reloads.
''' </summary>
Public Class ICViewINTSTKupdt
    Dim dtLines As DataTable

    Private Sub ICViewINTSTKupdt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With an empty list the dialog opens with no document.
        docno.Text = sLinkDoc
        If Len(Trim(docno.Text)) > 0 Then
            ShowLines()
        End If
    End Sub

    Private Sub ShowLines()
        If Len(Trim(docno.Text)) <= 0 Then
            MsgBox("Enter the Document No.")
            Exit Sub
        End If
        dtLines = getdata(dsnCompType, dsnCompStr, "select lineid,itemcode,itemdesc,isnull(qty,0) as qty,isnull(releaseqty,0) as releaseqty from wmstran" & sYearTag & " where brancode=? and vochtype='INTSTK' and vochno=? and (iscancel is null or iscancel<=0) order by lineid", sLinkBranch, Trim(docno.Text))
        DataGridView1.DataSource = dtLines
        DataGridView1.Columns("lineid").Visible = False
        For Each col As DataGridViewColumn In DataGridView1.Columns
            col.ReadOnly = (col.Name <> "releaseqty")
        Next
    End Sub

    Private Sub docno_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles docno.KeyDown
        If e.KeyCode = Keys.Enter Then
            ShowLines()
        End If
    End Sub

    Private Sub cmdShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShow.Click
        ShowLines()
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If dtLines Is Nothing Then
            Exit Sub
        End If
        DataGridView1.EndEdit()
        ' Every line is checked before any is written.
        For Each row As DataRow In dtLines.Rows
            If row("releaseqty") < 0 Or row("releaseqty") > row("qty") Then
                MsgBox("Released quantity of item " & row("itemcode") & " must lie between 0 and " & row("qty"))
                Exit Sub
            End If
        Next
        For Each row As DataRow In dtLines.Rows
            execdata(dsnCompType, dsnCompStr, "update wmstran" & sYearTag & " set releaseqty=? where lineid=?", row("releaseqty"), row("lineid"))
        Next
        MWMSRel_update = True
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
