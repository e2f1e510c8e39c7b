' Shows the transfer lines of document type INTSTK for one branch in a read-only grid, with
' totals, an HTML printout and export, and opens a release dialog for a chosen document. Load sets
' the title, the access flags and the branch label, then sets the status, and ShowReport builds
' and runs one grouped SQL query. Each filter change reruns ShowReport: branch, status, item code
' or item description. ShowReport fills dtTable, the grid and the three total boxes, and
' ConvertToHtmlFile reads the grid and those boxes, so a printout shows the last query.
' UpdateRelease passes the branch and document number through shared module values and refreshes
' the grid when MWMSRel_update comes back True.
Imports System.Data.odbc
Imports System.IO
Imports System.Text

Public Class ICViewINTSTK
    Inherits System.Windows.Forms.Form
    Dim ActiInit As Integer = 0
    Dim misErrors As VariantType
    Dim mQuery, mErrMessage As String
    Dim AlowAdd, AlowEdt, AlowDel, AlowPrnt As Boolean
    ''' <summary>
    ''' Holds the result of the last query; the totals in ShowReport are computed over it.
    ''' </summary>
    Dim dtTable As DataTable
    Dim sTranList As String
    Dim AlowExport As Boolean
    Dim AlowEmail As Boolean
    Dim sLocaList As String = ""

    ''' <summary>
    ''' Turns Enter into Tab for text boxes, combo boxes and date pickers so Enter moves through the
    ''' filter fields. The key comes from the message's WParam, which holds only the virtual key, so
    ''' Shift+Enter is handled the same way. Matching is on the exact type name, so a control
    ''' derived from these types gets the default handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim keyValue As Keys = msg.WParam.ToInt32()
        Select Case keyValue
            Case Keys.Enter
                Dim activeControlName As String = Me.ActiveControl.GetType().Name.ToUpper()
                If activeControlName = "TextBox".ToUpper() Then
                    SendKeys.Send("{tab}")
                    Return True
                ElseIf activeControlName = "ComboBox".ToUpper() Then
                    SendKeys.Send("{tab}")
                    Return True
                ElseIf activeControlName = "DateTimePicker".ToUpper() Then
                    SendKeys.Send("{tab}")
                    Return True
                Else
                    Return MyBase.ProcessCmdKey(msg, keyData)
                End If
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function

    Private Sub ICViewINTSTK_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dtADBranch As DataTable
        Dim iBranch As Integer
        Dim sBranName As String

        Dim sVersion As String = ""
        Dim sFile As String = Me.GetType.Assembly.GetName.Name
        sFile = sFile & ".dll"
        ' The version comes from this assembly's DLL under sComponentPath; if that file is absent
        ' the title ends with "Ver. " and no number.
        If System.IO.File.Exists(sComponentPath & "\" & sFile) Then
            sVersion = FileVersionInfo.GetVersionInfo(sComponentPath & "\" & sFile).FileVersion
        End If
        Me.Text = sMenudesc & " @ " & sCompName & " (" & sUserId & ") Ver. " & sVersion

        ' Each position of sAccess is a 0/1 flag. For "1101011", add, edit, print, export and
        ' email are on and delete is off. Position 5 is not read here, and Mid past the end of a
        ' short string yields "", so that flag is False.
        AlowAdd = Mid(sAccess, 1, 1) = "1"
        AlowEdt = Mid(sAccess, 2, 1) = "1"
        AlowDel = Mid(sAccess, 3, 1) = "1"
        AlowPrnt = Mid(sAccess, 4, 1) = "1"
        AlowExport = Mid(sAccess, 6, 1) = "1"
        AlowEmail = Mid(sAccess, 7, 1) = "1"
        cmdPrnt.Visible = AlowPrnt
        cmdPrnt.Enabled = True
        cmdSwBranch.Visible = True
        brancode.Text = sBranCode
        vochtype.Text = sFormpara
        ' Val takes the leading number of the branch code, so "3" gives 3 and a non-numeric code
        ' gives 0.
        iBranch = CInt(Val(brancode.Text))
        sBranName = ""
        dtADBranch = GetADBranches(brancode.Text)
        ' A branch with no row or a null description leaves the name blank, so the button reads
        ' e.g. "3 - ".
        If dtADBranch.Rows.Count > 0 Then
            If IsDBNull(dtADBranch.Rows(0).Item("brandesc")) Then
            Else
                sBranName = Trim(dtADBranch.Rows(0).Item("brandesc"))
            End If
        End If
        cmdSwBranch.Text = iBranch & " - " & sBranName
        ' Changing this text raises stockstatus_TextChanged (under Mono stockstatus_SelectedIndexChanged),
        ' which runs ShowReport. The call on the next line then runs it a second time.
        stockstatus.Text = "INTRANSIT"
        ShowReport()
    End Sub

    Private Sub ShowReport()
        tintransitqty.Text = 0
        treleased.Text = 0
        tbalance.Text = 0

        sbranlist = ""
        sLocaList = ""
        sTranList = ""
        misErrors = VariantType.Empty
        If misErrors > 0 Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        ' The inner query picks the non-cancelled INTSTK lines of the current branch, with null
        ' quantities taken as 0. The outer query groups them by document and item and sums the
        ' in-transit, released and balance quantities. Balance is in-transit minus released, so 10
        ' and 4 give 6.
        mQuery = "select dt.BranCode,dt.vochtype as DocType,dt.VochNo as DocNo,dt.VochDate as EstArrivalDate,"
        mQuery = mQuery & "dt.ItemCode,dt.ItemDesc,sum(isnull(dt.IntransitQty,0)) as IntransitQty,sum(isnull(dt.ReleaseQty,0)) as ReleaseQty,"
        mQuery = mQuery & "sum(isnull(dt.IntransitQty,0)-isnull(dt.ReleaseQty,0)) as BalanceQty "
        mQuery = mQuery & "from ("
        mQuery = mQuery & "select b.BranCode,b.vochtype,b.Vochno,b.VochDate,"
        mQuery = mQuery & "b.ItemCode,b.ItemDesc,isnull(b.qty,0) as IntransitQty,isnull(b.ReleaseQty,0) as ReleaseQty "
        ' sYearTag is appended to both table names, so it selects which set of tables is read.
        mQuery = mQuery & "from (wmstran" & sYearTag & " b "
        mQuery = mQuery & "left join glmast" & sYearTag & " a on a.brancode=b.brancode and a.vochtype=b.vochtype and a.vochno=b.vochno) "
        ' An iscancel that is null or at most 0 counts as not cancelled. The branch goes in as a
        ' bare number from Val, not as a quoted string.
        mQuery = mQuery & "where (b.iscancel is null or b.iscancel<=0) and b.brancode=" & Val(brancode.Text) & " and b.vochtype='INTSTK' "
        ' Both find boxes do substring matches. Doubling single quotes keeps a typed apostrophe
        ' inside the SQL literal, e.g. 5' pipe becomes 5'' pipe.
        If Len(Trim(finditemcode.Text)) > 0 Then
            mQuery = mQuery & "and b.ItemCode like '%" & Replace(Trim(finditemcode.Text), "'", "''") & "%' "
        End If
        If Len(Trim(FindItem.Text)) > 0 Then
            mQuery = mQuery & "and b.itemdesc like '%" & Replace(Trim(FindItem.Text), "'", "''") & "%' "
        End If
        mQuery = mQuery & ") dt group by dt.brancode,dt.vochtype,dt.vochno,dt.vochdate,dt.itemcode,dt.itemdesc "
        ' The status picks the HAVING clause. INTRANSIT keeps groups whose stock is not fully
        ' released: 10 in and 4 released stays, 10 in and 10 released drops. RELEASED keeps groups
        ' with any release. Any other text keeps groups where either sum is non-zero. UCase makes
        ' the match case-insensitive.
        If UCase(stockstatus.Text) = "INTRANSIT" Then
            mQuery = mQuery & "having sum(dt.IntransitQty)<>0 and sum(dt.IntransitQty)<>sum(dt.ReleaseQty) "
        ElseIf UCase(stockstatus.Text) = "RELEASED" Then
            mQuery = mQuery & "having sum(dt.ReleaseQty)<>0 "
        Else
            mQuery = mQuery & "having sum(dt.IntransitQty)<>0 or sum(dt.ReleaseQty)<>0 "
        End If
        ' Sorts by position on the first six columns: branch, type, document number, date, item
        ' code, description.
        mQuery = mQuery & "order by 1,2,3,4,5,6 "

        dtTable = getdataseq(dsnCompType, dsnCompStr, mQuery)

        ' The formatting below looks up columns by name, so those names must match the aliases in
        ' the query.
        DataGridView1.DataSource = dtTable.DefaultView
        With DataGridView1
            .ReadOnly = True
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = True
            .ColumnHeadersVisible = True
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .SelectionMode = DataGridViewSelectionMode.CellSelect
            .MultiSelect = True
        End With

        With DataGridView1
            ' The query selects no rowid, so this column must already be in the table getdataseq
            ' returns. If it is missing, Columns("rowid") is Nothing and setting Width throws.
            .Columns("rowid").Width = 35
            .Columns("rowid").HeaderText = "S.No."
            .Columns("brancode").Width = 35
            .Columns("doctype").Width = 50
            .Columns("docno").Width = 150
            .Columns("estarrivaldate").Width = 150
            .Columns("itemcode").Width = 70
            .Columns("itemdesc").Width = 200
            .Columns("intransitqty").Width = 100
            .Columns("releaseqty").Width = 100
            .Columns("balanceqty").Width = 100

            ' ConvertToHtmlFile reads this alignment to decide which columns to right-align in the
            ' printout.
            .Columns("intransitqty").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("releaseqty").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            .Columns("balanceqty").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        End With
        Me.Cursor = Cursors.Default
        ' Compute over an empty table returns DBNull, which cannot be assigned as text. Resume
        ' Next skips that assignment, so the boxes keep the 0 set at the start of ShowReport.
        On Error Resume Next
        tintransitqty.Text = dtTable.Compute("sum(IntransitQty)", "")
        treleased.Text = dtTable.Compute("sum(ReleaseQty)", "")
        tbalance.Text = dtTable.Compute("sum(BalanceQty)", "")
        On Error GoTo 0

        ' Print is enabled only when the query returned rows, which overrides the enabling done in
        ' Load.
        If DataGridView1.RowCount > 0 Then
            cmdPrnt.Enabled = True
        Else
            cmdPrnt.Enabled = False
        End If
    End Sub

    Private Sub cmdPrvw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        RefrPrnt(1)
    End Sub

    Private Sub cmdPrnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrnt.Click
        RefrPrnt(2)
    End Sub

    ''' <summary>
    ''' Preview (1) and print (2) both render the grid as HTML and show it in a modal ShowHTMLRpt
    ''' window. Any other value does nothing after the empty-grid check.
    ''' </summary>
    Private Sub RefrPrnt(ByVal destout As Integer)
        misErrors = VariantType.Empty
        If misErrors > 0 Then
            Exit Sub
        End If
        If DataGridView1.Rows.Count <= 0 Then
            Me.Cursor = Cursors.Default
            MsgBox("Data not exist for selected criteria")
            Exit Sub
        End If
        If destout = 1 Or destout = 2 Then
            Me.Cursor = Cursors.Default
            Dim newHTMLstring As String = ConvertToHtmlFile()
            Me.Cursor = Cursors.Default

            Dim frm As New ShowHTMLRpt()
            With frm
                .WebBrowser1.DocumentText = newHTMLstring
                .ShowDialog()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Restores the default cursor when the form is disposed, in case the wait cursor was still
    ''' set.
    ''' </summary>
    Private Sub ICViewINTSTK_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExt.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
    End Sub

    ''' <summary>
    ''' Double-clicking any cell opens the release dialog for that row's document.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        UpdateRelease()
    End Sub

    ''' <summary>
    ''' Sends the grid to ExportToCsv at the chosen path. The suggested file name is the form's name
    ''' plus .xls. Cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub ExportToExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToExcelToolStripMenuItem.Click
        If DataGridView1.Rows.Count <= 0 Then
            MsgBox("No Data Exist to Export!")
            Exit Sub
        End If
        Dim fdlg As New SaveFileDialog
        fdlg.Filter = "Excel Documents (*.xls)|*.xls"
        fdlg.FileName = Trim(Me.Name) & ".xls"
        If fdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ExportToCsv(DataGridView1, fdlg.FileName)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub cmdXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If DataGridView1.Rows.Count <= 0 Then
            MsgBox("No Data Exist to Export!")
            Exit Sub
        End If
        Dim fdlg As New SaveFileDialog
        fdlg.Filter = "Excel Documents (*.xls)|*.xls"
        fdlg.FileName = Trim(Me.Name) & ".xls"
        If fdlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            ExportToCsv(DataGridView1, fdlg.FileName)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Builds a standalone HTML page from what the grid shows: only visible columns in grid order,
    ''' one table row per grid row, then a totals row.
    ''' </summary>
    Private Function ConvertToHtmlFile() As String

        Dim sb As New StringBuilder()
        sb.Append("<html xmlns='http://www.w3.org/1999/xhtml'>")

        sb.Append("<head>")
        sb.Append("<title>")
        sb.Append("</title>")
        sb.Append("<style>")
        sb.Append("p.ex1 {")
        sb.Append("padding-bottom: 25px;")
        sb.Append("}")
        sb.Append("</style>")
        sb.Append("</head>")

        sb.Append("<body>")
        sb.Append("<center><h3>Intransit/Released Stock</center></h3>")

        sb.Append("<p class='ex1'>")
        sb.Append("<table width='100%' align='center' border='1px' cellpadding='5' cellspacing='0' ")
        sb.Append("style='border: solid 1px blue; font-size: x-small;'>")
        sb.Append("<tr align='center' valign='top'>")
        For j As Integer = 0 To DataGridView1.Columns.Count - 1
            If DataGridView1.Columns(j).Visible = True Then
                sb.Append("<td align='center' valign='top' style='border: solid 1px blue;'>")
                sb.Append(DataGridView1.Columns(j).HeaderText)
                sb.Append("</td>")
            End If
        Next
        sb.Append("</tr>")

        For k As Integer = 0 To DataGridView1.Rows.Count - 1
            sb.Append("<tr align='left' valign='top'>")
            For j As Integer = 0 To DataGridView1.Columns.Count - 1
                If DataGridView1.Columns(j).Visible = True Then
                    ' Columns whose name contains DATE print as dd-MM-yyyy. In every branch, a
                    ' null or blank cell becomes a non-breaking space so the bordered cell keeps
                    ' its height.
                    If DataGridView1.Columns(j).Name.ToUpper.Contains("DATE") = True Then
                        sb.Append("<td align='center' valign='top' style='border: solid 1px blue;'>")
                        If IsDBNull(DataGridView1.Rows(k).Cells(j).Value) = True Then
                            sb.Append("&nbsp")
                        ElseIf Len(Trim(DataGridView1.Rows(k).Cells(j).Value)) <= 0 Then
                            sb.Append("&nbsp")
                        Else
                            sb.Append(Format(DataGridView1.Rows(k).Cells(j).Value, "dd-MM-yyyy"))
                        End If
                        sb.Append("</td>")
                    ElseIf DataGridView1.Columns(j).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight Then
                        sb.Append("<td align='right' valign='top' style='border: solid 1px blue;'>")
                        If IsDBNull(DataGridView1.Rows(k).Cells(j).Value) = True Then
                            sb.Append("&nbsp")
                        ElseIf Len(Trim(DataGridView1.Rows(k).Cells(j).Value)) <= 0 Then
                            sb.Append("&nbsp")
                        Else
                            sb.Append(DataGridView1.Rows(k).Cells(j).Value)
                        End If
                        sb.Append("</td>")
                    Else
                        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
                        If IsDBNull(DataGridView1.Rows(k).Cells(j).Value) = True Then
                            sb.Append("&nbsp")
                        ElseIf Len(Trim(DataGridView1.Rows(k).Cells(j).Value)) <= 0 Then
                            sb.Append("&nbsp")
                        Else
                            sb.Append(DataGridView1.Rows(k).Cells(j).Value)
                        End If
                        sb.Append("</td>")
                    End If
                End If
            Next
            sb.Append("</tr>")
        Next

        ' The totals row has ten fixed cells: six empty ones, the label, then the three total
        ' boxes. They line up under the quantity columns only while the grid shows exactly the ten
        ' columns set up in ShowReport, in that order. The totals are the boxes' text from
        ' ShowReport and are not recomputed here.
        sb.Append("<tr align='center' valign='top'>")
        sb.Append("<td align='right' valign='top' style='border: solid 1px blue;'>")
        sb.Append("</td>")
        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
        sb.Append("</td>")
        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
        sb.Append("</td>")
        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
        sb.Append("</td>")
        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
        sb.Append("</td>")
        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
        sb.Append("</td>")
        sb.Append("<td align='left' valign='top' style='border: solid 1px blue;'>")
        sb.Append("Total : ")
        sb.Append("</td>")
        sb.Append("<td align='right' valign='top' style='border: solid 1px black;'>")
        sb.Append(tintransitqty.Text)
        sb.Append("</td>")
        sb.Append("<td align='right' valign='top' style='border: solid 1px black;'>")
        sb.Append(treleased.Text)
        sb.Append("</td>")
        sb.Append("<td align='right' valign='top' style='border: solid 1px black;'>")
        sb.Append(tbalance.Text)
        sb.Append("</td>")
        sb.Append("</tr>")
        sb.Append("</table>")
        sb.Append("</p>")
        sb.Append("</body>")
        sb.Append("</html>")

        Return sb.ToString

    End Function

    Private Sub cmdShowReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowReport.Click
        ShowReport()
    End Sub

    Private Sub cmdUpdt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateRelease()
    End Sub


    Private Sub stockstatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stockstatus.SelectedIndexChanged
        ' Mono raises no TextChanged when the choice of a drop-down list changes, only this event.
        ShowReport()
    End Sub

    Private Sub stockstatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stockstatus.TextChanged
        ShowReport()
    End Sub

    ''' <summary>
    ''' Passes the branch and the current row's document number to ICViewINTSTKupdt through the
    ''' shared sLinkBranch and sLinkDoc. It clears MWMSRel_update before showing the dialog modally
    ''' and reruns ShowReport only if the flag is True once the dialog closes. With an empty grid
    ''' the dialog still opens, with sLinkDoc blank.
    ''' </summary>
    Private Sub UpdateRelease()
        sLinkBranch = CInt(Val(brancode.Text))
        sLinkDoc = ""
        If DataGridView1.RowCount <= 0 Then
            MWMSRel_update = False
            Dim objMWMSRel As New ICViewINTSTKupdt()
            With objMWMSRel
                .ShowDialog()
            End With
            If MWMSRel_update = True Then
                ShowReport()
            End If
            Exit Sub
        End If
        If DataGridView1.CurrentRow.Index >= 0 Then
            sLinkBranch = CInt(Val(brancode.Text))
            ' Every item row of one document carries the same docno, so any of them opens the
            ' dialog for the same document.
            sLinkDoc = DataGridView1.CurrentRow.Cells("docno").Value
            MWMSRel_update = False
            Dim objMWMSRel As New ICViewINTSTKupdt()
            With objMWMSRel
                .ShowDialog()
            End With
            If MWMSRel_update = True Then
                ShowReport()
            End If
        End If
    End Sub

    ''' <summary>
    ''' HelpShow returns the picked branch code. A blank result means nothing was picked, and the
    ''' branch, label and grid stay as they are.
    ''' </summary>
    Private Sub cmdSwBranch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSwBranch.Click
        Dim stempname As String = ""
        stempname = HelpShow("brancode", Me.Name, brancode.Text, "brancode", Val(brancode.Text))
        If Len(Trim(stempname)) > 0 Then
            brancode.Text = stempname
            Dim iBranch As Integer
            Dim sBranName As String
            iBranch = CInt(Val(brancode.Text))
            sBranName = ""
            Dim dtADBranch As DataTable = GetADBranches(brancode.Text)
            If dtADBranch.Rows.Count > 0 Then
                If IsDBNull(dtADBranch.Rows(0).Item("brandesc")) Then
                Else
                    sBranName = Trim(dtADBranch.Rows(0).Item("brandesc"))
                End If
            End If
            cmdSwBranch.Text = iBranch & " - " & sBranName
            ShowReport()
        End If

    End Sub

    ''' <summary>
    ''' Each keystroke in either find box reruns the full query.
    ''' </summary>
    Private Sub FindItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FindItem.TextChanged
        ShowReport()
    End Sub

    Private Sub finditemcode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles finditemcode.TextChanged
        ShowReport()
    End Sub

    Private Sub ToolStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip.ItemClicked

    End Sub

    ''' <summary>
    ''' The toolbar button takes the same path as double-clicking a grid cell.
    ''' </summary>
    Private Sub cmdINTSTK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdINTSTK.Click
        UpdateRelease()
    End Sub
End Class
