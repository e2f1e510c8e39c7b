''' <summary>
''' Opening the in-transit list, its filters, Show, Close, Enter and the item
''' master look-ups.
''' </summary>
Public Class ListTests
    Inherits FormTest

    ''' <summary>
    ''' Six INTSTK lines. D1 holds IT1 twice: 10 with none released, and 4 with 3 released. D1 also
    ''' holds IT5. D2 holds a fully released IT2 and an IT3 cancelled by the last argument 1. D3 is
    ''' in branch 2.
    ''' </summary>
    Sub New()
        AddLine(1, "D1", "IT1", "Bolt", 10, 0)
        AddLine(1, "D1", "IT1", "Bolt", 4, 3)
        AddLine(1, "D1", "IT5", "Screw 'A'", 2, 0)
        AddLine(1, "D2", "IT2", "Nut", 5, 5)
        AddLine(1, "D2", "IT3", "Washer", 6, 0, 1)
        AddLine(2, "D3", "IT4", "Pin", 7, 0)
    End Sub

    <Fact>
    Sub OpensTheBranchListAndFiltersIt()
        Dim frm = OpenForm()
        Assert.Equal("View Intransit Stock @ Test Co (TESTER) Ver. 1.0.0.0", frm.Text)
        Assert.True(frm.cmdPrnt.Visible)
        Assert.Equal("1 - Head Office", frm.cmdSwBranch.Text)
        Assert.Equal("INTRANSIT", frm.stockstatus.Text)
        Assert.Equal("S.No.", frm.DataGridView1.Columns(0).HeaderText)
        ' Branch 1 under INTRANSIT. D1's two IT1 lines make one row. D2/IT2 has nothing left,
        ' D2/IT3 is cancelled and D3 belongs to branch 2.
        Assert.Equal({"D1/IT1", "D1/IT5"}, Rows(frm))
        Assert.Equal(2, CInt(frm.DataGridView1.Rows(1).Cells("rowid").Value))
        ' The totals add the shown rows: 14+2=16 in transit, 3+0=3 released and 11+2=13 balance.
        Assert.Equal("16 3 13", Totals(frm))
        Assert.Equal("14 3 11", String.Join(" ", {"intransitqty", "releaseqty", "balanceqty"}.Select(Function(c) CDec(frm.DataGridView1.Rows(0).Cells(c).Value))))

        frm.stockstatus.SelectedItem = "RELEASED"
        ' RELEASED keeps the rows with something released, D1/IT1 with 3 and D2/IT2 with 5. That
        ' gives 14+5=19 in transit, 3+5=8 released and 11+0=11 balance.
        Assert.Equal({"D1/IT1", "D2/IT2"}, Rows(frm))
        Assert.Equal("19 8 11", Totals(frm))
        frm.stockstatus.SelectedItem = "ALL"
        Assert.Equal({"D1/IT1", "D1/IT5", "D2/IT2"}, Rows(frm))

        ' The description filter matches part of the text, quote included, so only Screw 'A'
        ' remains.
        frm.FindItem.Text = "w 'A"
        Assert.Equal({"D1/IT5"}, Rows(frm))
        frm.FindItem.Text = ""
        frm.finditemcode.Text = "IT2"
        Assert.Equal({"D2/IT2"}, Rows(frm))
        frm.finditemcode.Text = "IT9"
        ' A code that matches nothing empties the list, zeroes the totals and disables Print.
        Assert.Empty(Rows(frm))
        Assert.Equal("0 0 0", Totals(frm))
        Assert.False(frm.cmdPrnt.Enabled)
        frm.Close()

        ' This value differs from the default 1111111 only in its fourth character, and that
        ' change alone hides Print.
        sAccess = "1110111"
        frm = OpenForm()
        Assert.False(frm.cmdPrnt.Visible)
    End Sub

    <Fact>
    Sub ShowReloadsTheList()
        Dim frm = OpenForm()
        ' The line is added after the form has loaded, so the grid keeps its two rows until Show
        ' queries again.
        AddLine(1, "D4", "IT6", "Hinge", 3, 0)
        Assert.Equal(2, frm.DataGridView1.RowCount)
        frm.cmdShowReport.PerformClick()
        Assert.Equal({"D1/IT1", "D1/IT5", "D4/IT6"}, Rows(frm))
    End Sub

    <Fact>
    Sub CloseAndExitCloseTheForm()
        For item As Integer = 0 To 2
            Dim frm = OpenForm()
            Dim items As ToolStripItem() = {frm.cmdExt, frm.ExitToolStripMenuItem, frm.ExitToolStripMenuItem2}
            items(item).PerformClick()
            Assert.True(frm.IsDisposed)
        Next
    End Sub

    <Fact>
    Sub EnterInATextBoxActsAsTab()
        ' The Tab that Enter sends is handled by the form's own message loop, as under the host.
        Dim frm As New ICViewINTSTK()
        ' A WM_KEYDOWN message for Enter, passed to ProcessCmdKey together with the key.
        Dim msg = Message.Create(IntPtr.Zero, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
        Dim handled As Boolean, active As Control = Nothing
        ' The nested answer runs on a later tick, so the Tab sent for Enter has been processed
        ' before the active control is read. In the grid, Enter must not be handled.
        Answer("ICViewINTSTK", Sub(f)
                                   frm.FindItem.Focus()
                                   handled = CallPrivate(frm, "ProcessCmdKey", msg, Keys.Enter)
                                   Answer("ICViewINTSTK", Sub(g)
                                                              active = frm.ActiveControl
                                                              frm.DataGridView1.Focus()
                                                              handled = handled And Not CallPrivate(frm, "ProcessCmdKey", msg, Keys.Enter)
                                                              frm.Close()
                                                          End Sub)
                               End Sub)
        frm.ShowDialog()
        Assert.True(handled)
        Assert.Equal("finditemcode", active.Name)
    End Sub

    <Fact>
    Sub ItemMasterLookupsComeInTheirOrder()
        ' Each master table gets two rows inserted in the reverse of the expected order. The
        ' asserts below therefore show that the functions sort their rows rather than return them
        ' as inserted.
        execdata(dsnCompType, dsnCompStr, "insert into icitems values ('A1','Zinc'),('B2','Alloy')")
        execdata(dsnCompType, dsnCompStr, "insert into icitemgroup values ('RAW'),('FIN')")
        execdata(dsnCompType, dsnCompStr, "insert into icitemtype values ('STOCK'),('BULK')")
        execdata(dsnCompType, dsnCompStr, "insert into icitemctrl values ('C1','Serial'),('C2','Batch')")
        Assert.Equal({"Alloy", "Zinc"}, GetItemCode().Rows.Cast(Of DataRow)().Select(Function(r) r("itemdesc")))
        Assert.Equal({"FIN", "RAW"}, GetItemGroup().Rows.Cast(Of DataRow)().Select(Function(r) r("itemgroup")))
        Assert.Equal({"BULK", "STOCK"}, GetItemType().Rows.Cast(Of DataRow)().Select(Function(r) r("itemtype")))
        Assert.Equal({"C2", "C1"}, GetCtrlItems().Rows.Cast(Of DataRow)().Select(Function(r) r("ctrlcode")))
    End Sub

End Class
