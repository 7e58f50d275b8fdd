Public Class ICModuleTests

    ' Each row of a list as its columns joined by spaces, in the order the list returns them.
    Private Shared Function Rows(ByVal table As DataTable) As String()
        Return table.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub ItemsComeWithEveryColumnSortedByDescription()
        Assert.Equal({"I2 Anchor", "I3 Bolt", "I1 Cable"}, Rows(GetItemCode()))
    End Sub

    <Fact>
    Public Sub ItemGroupsComeSorted()
        Assert.Equal({"Meters", "Pipes", "Valves"}, Rows(GetItemGroup()))
    End Sub

    <Fact>
    Public Sub ItemTypesComeSorted()
        Assert.Equal({"Asset", "Service", "Stock"}, Rows(GetItemType()))
    End Sub

    <Fact>
    Public Sub ControlItemsComeWithEveryColumnSortedByDescription()
        Assert.Equal({"C2 Filter", "C3 Pump", "C1 Tank"}, Rows(GetCtrlItems()))
    End Sub
End Class
