''' <summary>
''' Each of the four functions passes a fixed, parameter-free SQL query to getdata, using the shared
''' dsnCompType and dsnCompStr settings, and returns the result as a DataTable ordered by one
''' column.
''' </summary>
Module ICModule

    Public Function GetItemCode() As DataTable
        ' Selects every icitems column, so callers see any schema change directly.
        GetItemCode = getdata(dsnCompType, dsnCompStr, "select * from icitems order by itemdesc")
    End Function

    Public Function GetItemGroup() As DataTable
        GetItemGroup = getdata(dsnCompType, dsnCompStr, "select itemgroup from icitemgroup order by itemgroup")
    End Function

    Public Function GetItemType() As DataTable
        GetItemType = getdata(dsnCompType, dsnCompStr, "select itemType from icitemType order by itemtype")
    End Function

    Public Function GetCtrlItems() As DataTable
        GetCtrlItems = getdata(dsnCompType, dsnCompStr, "select * from icitemctrl order by ctrldesc")
    End Function

End Module
