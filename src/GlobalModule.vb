''' <summary>
''' Session values that the ERP's menu program sets before it opens a form, the values that
''' ICViewINTSTK shares with ICViewINTSTKupdt, and the data and look-up functions the forms call.
''' </summary>
Public Module GlobalModule
    Public sComponentPath As String = ""
    Public sMenudesc, sCompName, sUserId, sAccess, sBranCode, sFormpara As String
    Public sYearTag As String = ""
    Public sbranlist As String = ""
    ' dsnCompType is the ODBC driver's name, dsnCompStr the rest of the connection string.
    Public dsnCompType, dsnCompStr As String

    Public sLinkBranch As Integer
    Public sLinkDoc As String = ""
    Public MWMSRel_update As Boolean

    Private Function NewCommand(ByVal cn As Odbc.OdbcConnection, ByVal query As String, ByVal values() As Object) As Odbc.OdbcCommand
        NewCommand = New Odbc.OdbcCommand(query, cn)
        ' The values fill the query's ? markers in order.
        For Each value As Object In values
            NewCommand.Parameters.AddWithValue("", value)
        Next
    End Function

    Public Function getdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal query As String, ByVal ParamArray values() As Object) As DataTable
        getdata = New DataTable
        Using cn As New Odbc.OdbcConnection("Driver={" & dsnType & "};" & dsnStr)
            Dim da As New Odbc.OdbcDataAdapter(NewCommand(cn, query, values))
            da.Fill(getdata)
        End Using
    End Function

    Public Function execdata(ByVal dsnType As String, ByVal dsnStr As String, ByVal query As String, ByVal ParamArray values() As Object) As Integer
        Using cn As New Odbc.OdbcConnection("Driver={" & dsnType & "};" & dsnStr)
            cn.Open()
            Return NewCommand(cn, query, values).ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The query's rows with a serial rowid (1, 2, 3 ... in the query's order) as the first column.
    ''' </summary>
    Public Function getdataseq(ByVal dsnType As String, ByVal dsnStr As String, ByVal query As String) As DataTable
        getdataseq = getdata(dsnType, dsnStr, query)
        getdataseq.Columns.Add("rowid", GetType(Integer)).SetOrdinal(0)
        For i As Integer = 0 To getdataseq.Rows.Count - 1
            getdataseq.Rows(i).Item("rowid") = i + 1
        Next
    End Function

    Public Function GetADBranches(ByVal code As String) As DataTable
        GetADBranches = getdata(dsnCompType, dsnCompStr, "select * from adbranch where brancode=?", CInt(Val(code)))
    End Function

    ''' <summary>
    ''' Shows the look-up of the help name with the row of sValue selected, and returns the chosen
    ''' row's value of sField, or "" when the user cancels.
    ''' </summary>
    Public Function HelpShow(ByVal sHelpName As String, ByVal sFormName As String, ByVal sValue As String, ByVal sField As String, ByVal dValue As Double) As String
        HelpShow = ""
        Dim frm As New HelpList()
        If sHelpName = "brancode" Then
            frm.Text = "Branches"
            frm.DataGridView1.DataSource = getdata(dsnCompType, dsnCompStr, "select brancode,brandesc from adbranch order by brancode")
        End If
        frm.sField = sField
        frm.sValue = sValue
        If frm.ShowDialog() = DialogResult.OK AndAlso frm.DataGridView1.CurrentRow IsNot Nothing Then
            HelpShow = Trim(frm.DataGridView1.CurrentRow.Cells(sField).Value.ToString)
        End If
    End Function

    ''' <summary>
    ''' Writes the grid's visible columns as comma-separated text: the header texts, then one line
    ''' per row with the values shown. A value holding a comma, quote or line break is quoted.
    ''' </summary>
    Public Sub ExportToCsv(ByVal grid As DataGridView, ByVal fileName As String)
        Dim columns = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
        Dim lines As New List(Of String)
        lines.Add(String.Join(",", columns.Select(Function(c) CsvField(c.HeaderText))))
        For Each row As DataGridViewRow In grid.Rows
            lines.Add(String.Join(",", columns.Select(Function(c) CsvField(row.Cells(c.Index).FormattedValue))))
        Next
        System.IO.File.WriteAllLines(fileName, lines)
    End Sub

    Private Function CsvField(ByVal value As Object) As String
        CsvField = Convert.ToString(value)
        If CsvField.IndexOfAny(New Char() {","c, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then
            CsvField = """" & CsvField.Replace("""", """""") & """"
        End If
    End Function

End Module
