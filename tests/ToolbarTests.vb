''' <summary>
''' Switch Branch, Print, Export to Excel and Update Intransit Stock, from the loaded form.
''' </summary>
Public Class ToolbarTests
    Inherits FormTest

    ''' <summary>
    ''' Branch 1 has D1 with IT1 twice (10 with none released, 4 with 3 released) and D2, whose
    ''' description holds a comma. D3 is in branch 2.
    ''' </summary>
    Sub New()
        AddLine(1, "D1", "IT1", "Bolt", 10, 0)
        AddLine(1, "D1", "IT1", "Bolt", 4, 3)
        AddLine(1, "D2", "IT2", "Nut, small", 5, 0)
        AddLine(2, "D3", "IT4", "Pin", 7, 0)
    End Sub

    <Fact>
    Sub SwitchBranchTakesTheChosenBranch()
        Dim frm = OpenForm()
        Dim listed As String = ""
        ' Selects the second branch, North, and chooses it with Enter, which HelpList treats as
        ' OK.
        Answer("HelpList", Sub(f)
                               Dim look = DirectCast(f, HelpList)
                               listed = String.Join(",", look.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells("brancode").Value & " " & r.Cells("brandesc").Value))
                               look.DataGridView1.CurrentCell = look.DataGridView1.Rows(1).Cells(0)
                               CallPrivate(look, "ProcessCmdKey", New Message(), Keys.Enter)
                           End Sub)
        frm.cmdSwBranch.PerformClick()
        Assert.Equal("1 Head Office,2 North", listed)
        Assert.Equal("2 - North", frm.cmdSwBranch.Text)
        Assert.Equal({"D3/IT4"}, Rows(frm))

        ' The look-up opens on the current branch; cancelling it leaves branch and list.
        Answer("HelpList", Sub(f)
                               ' HelpList_Load selected the row of the current branch 2, index 1.
                               ' Cancel then leaves HelpShow with no choice, so the branch stays.
                               listed = DirectCast(f, HelpList).DataGridView1.CurrentRow.Index
                               DirectCast(f, HelpList).cmdCancel.PerformClick()
                           End Sub)
        frm.cmdSwBranch.PerformClick()
        Assert.Equal("1", listed)
        Assert.Equal("2 - North", frm.cmdSwBranch.Text)
        Assert.Equal({"D3/IT4"}, Rows(frm))
    End Sub

    <Fact>
    Sub PrintShowsTheListAsHtml()
        Dim frm = OpenForm()
        ' ConvertToHtmlFile returns the page text, and the date column shows the inserted vochdate
        ' day first.
        Dim html As String = CallPrivate(frm, "ConvertToHtmlFile")
        For Each cell As String In {"S.No.", "itemdesc", "balanceqty", "Bolt", "Nut, small", "01-12-2026", "14", "11"}
            Assert.Contains(">" & cell & "</td>", html)
        Next
        ' The total row adds both rows of branch 1: 14+5=19 in transit, 3+0=3 released and 11+5=16
        ' balance.
        Assert.Matches(">Total : </td>[^>]*>19</td>[^>]*>3</td>[^>]*>16</td></tr>", html)

        Dim shown As Boolean
        Answer("ShowHTMLRpt", Sub(f)
                                  shown = True
                                  f.Close()
                              End Sub)
        frm.cmdPrnt.PerformClick()
        Assert.True(shown)
    End Sub

    <Fact>
    Sub ExportWritesTheGridAsCommaSeparatedText()
        Dim frm = OpenForm()
        Dim file As String = IO.Path.GetTempFileName()
        ExportToCsv(frm.DataGridView1, file)
        Dim lines = IO.File.ReadAllLines(file)
        ' One header line plus one line for each of the two rows of branch 1.
        Assert.Equal(3, lines.Length)
        ' The rowid column is written under its header text, S.No.
        Assert.Equal("S.No.,brancode,doctype,docno,estarrivaldate,itemcode,itemdesc,intransitqty,releaseqty,balanceqty", lines(0))
        Assert.StartsWith("2,1,INTSTK,D2,", lines(2))
        ' The description holds a comma, so CsvField wraps it in quotes.
        Assert.EndsWith(",IT2,""Nut, small"",5,0,5", lines(2))
        IO.File.Delete(file)

        Dim message As String = ""
        ' With an empty list, the export shows a message instead of writing a file.
        frm.finditemcode.Text = "none"
        Answer("MessageBoxForm", Sub(f) message = MessageText(f))
        frm.ExportToExcelToolStripMenuItem.PerformClick()
        Assert.Equal("No Data Exist to Export!", message)
    End Sub

    <Fact>
    Sub UpdateSavesReleasedQuantitiesOfTheDocument()
        Dim frm = OpenForm()
        Dim message As String = "", docno As String = ""
        ' A double-click on D1's row opens D1; releasing more than is in transit is refused.
        Answer("ICViewINTSTKupdt", Sub(f)
                                       Dim dlg = DirectCast(f, ICViewINTSTKupdt)
                                       docno = dlg.docno.Text & ":" & dlg.DataGridView1.RowCount
                                       ' Row 1 has qty 4, so 5 fails the check in cmdUpdate_Click.
                                       ' Nothing is written, and the message names IT1.
                                       dlg.DataGridView1.Rows(1).Cells("releaseqty").Value = 5
                                       Answer("MessageBoxForm", Sub(b) message = MessageText(b))
                                       dlg.cmdUpdate.PerformClick()
                                       dlg.Close()
                                   End Sub)
        ' Raises CellDoubleClick on the first row, D1/IT1, as a user's double-click would.
        CallPrivate(frm.DataGridView1, "OnCellDoubleClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("D1:2", docno)
        Assert.Contains("IT1", message)
        ' The sum is still only the 3 released in the seed data, since the refused update wrote no
        ' line.
        Assert.Equal(3D, getdata(dsnCompType, dsnCompStr, "select sum(releaseqty) from wmstran").Rows(0)(0))

        Answer("ICViewINTSTKupdt", Sub(f)
                                       Dim dlg = DirectCast(f, ICViewINTSTKupdt)
                                       For Each row As DataGridViewRow In dlg.DataGridView1.Rows
                                           ' Releasing each line in full, 10 and 4, gives D1 a
                                           ' released total of 14.
                                           row.Cells("releaseqty").Value = row.Cells("qty").Value
                                       Next
                                       dlg.cmdUpdate.PerformClick()
                                   End Sub)
        ' The list shows the saved quantities. D1 has no balance left, so INTRANSIT shows only D2,
        ' while RELEASED shows D1.
        frm.cmdINTSTK.PerformClick()
        Assert.Equal({"D2/IT2"}, Rows(frm))
        Assert.Equal(14D, getdata(dsnCompType, dsnCompStr, "select sum(releaseqty) from wmstran where vochno='D1'").Rows(0)(0))
        frm.stockstatus.SelectedItem = "RELEASED"
        Assert.Equal({"D1/IT1"}, Rows(frm))

        ' With an empty list the dialog opens with no document.
        frm.finditemcode.Text = "none"
        Answer("ICViewINTSTKupdt", Sub(f)
                                       docno = DirectCast(f, ICViewINTSTKupdt).docno.Text & ":" & DirectCast(f, ICViewINTSTKupdt).DataGridView1.RowCount
                                       f.Close()
                                   End Sub)
        frm.cmdINTSTK.PerformClick()
        ' The document number stays empty and the grid has no rows, because the dialog's Load
        ' calls ShowLines only when docno has text.
        Assert.Equal(":0", docno)
    End Sub

End Class
