' Lookup queries for inventory item tables, each passing dsnCompType, dsnCompStr and a fixed SQL
' string to getdata and returning its DataTable, sorted by a name or description column.
Imports System.Data

Module ICModule

    Public Function GetItemCode() As DataTable
        ' Selects every column, so the returned table's columns follow icitems itself.
        GetItemCode = getdata(dsnCompType, dsnCompStr, "select * from icitems order by itemdesc")
    End Function

    Public Function GetItemGroup() As DataTable
        ' Returns only the itemgroup column.
        GetItemGroup = getdata(dsnCompType, dsnCompStr, "select itemgroup from icitemgroup order by itemgroup")
    End Function

    Public Function GetItemType() As DataTable
        GetItemType = getdata(dsnCompType, dsnCompStr, "select itemType from icitemType order by itemtype")
    End Function

    Public Function GetCtrlItems() As DataTable
        GetCtrlItems = getdata(dsnCompType, dsnCompStr, "select * from icitemctrl order by ctrldesc")
    End Function
End Module
