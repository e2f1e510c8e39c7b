''' <summary>
''' Sets the session values as the example does, against the local database that db/setup makes,
''' and opens and answers the forms as a user would.
''' </summary>
Module TestSupport

    ' Clears the tables and makes branches 1 and 2, so that each test sees only its own rows.
    Sub ResetData()
        dsnCompType = "PostgreSQL Unicode"
        dsnCompStr = "Server=localhost;Port=5432;Database=icviewintstk;Uid=icviewintstk;Pwd=icviewintstk;"
        sCompName = "Test Co"
        sUserId = "TESTER"
        sAccess = "1111111"
        sBranCode = "1"
        sYearTag = ""
        sFormpara = "INTSTK"
        sMenudesc = "View Intransit Stock"
        sComponentPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        For Each table As String In {"wmstran", "glmast", "adbranch", "icitems", "icitemgroup", "icitemtype", "icitemctrl"}
            execdata(dsnCompType, dsnCompStr, "delete from " & table)
        Next
        execdata(dsnCompType, dsnCompStr, "insert into adbranch values (1,'Head Office'),(2,'North')")
    End Sub

    Sub AddLine(ByVal branch As Integer, ByVal docno As String, ByVal itemcode As String, ByVal itemdesc As String, ByVal qty As Decimal, ByVal released As Decimal, Optional ByVal iscancel As Integer = 0)
        execdata(dsnCompType, dsnCompStr, "insert into wmstran (brancode,vochtype,vochno,vochdate,itemcode,itemdesc,qty,releaseqty,iscancel) values (?,'INTSTK',?,'2026-12-01',?,?,?,?,?)",
                 branch, docno, itemcode, itemdesc, qty, released, iscancel)
    End Sub

    Function OpenForm() As ICViewINTSTK
        Dim frm As New ICViewINTSTK()
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ' "docno/itemcode" of each grid row, in order.
    Function Rows(ByVal frm As ICViewINTSTK) As String()
        Return frm.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("docno").Value & "/" & r.Cells("itemcode").Value)).ToArray()
    End Function

    Function Totals(ByVal frm As ICViewINTSTK) As String
        Return frm.tintransitqty.Text & " " & frm.treleased.Text & " " & frm.tbalance.Text
    End Function

    ' Answers the next modal form whose type is named typeName: a timer that ticks inside the
    ' modal loop hands the form to answer once it is shown.
    Sub Answer(ByVal typeName As String, ByVal answer As Action(Of Form))
        Dim tick As New Timer With {.Interval = 100}
        AddHandler tick.Tick, Sub()
                                  Dim found = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = typeName AndAlso f.Visible)
                                  If found IsNot Nothing Then
                                      tick.Dispose()
                                      answer(found)
                                  End If
                              End Sub
        tick.Start()
    End Sub

    ' The text of the Mono message box that MsgBox shows; the test closes it.
    Function MessageText(ByVal box As Form) As String
        MessageText = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)
        box.Close()
    End Function

    Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Function

End Module

''' <summary>
''' A test that starts from fresh data and leaves no form open.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Sub New()
        ResetData()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            frm.Dispose()
        Next
    End Sub
End Class
