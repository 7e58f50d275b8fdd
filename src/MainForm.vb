''' <summary>
''' Shows one of four item lists in a read-only grid, reloading it whenever another entry is picked
''' in the drop-down.
''' </summary>
Public Class MainForm
    Inherits Form

    Private WithEvents Lists As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Top}
    Private ReadOnly Grid As New DataGridView With {.ReadOnly = True, .Dock = DockStyle.Fill}

    Public Sub New()
        Text = "ICVIEWTRAN_H2O"
        Controls.Add(Grid)
        ' Adding the grid first lets the top-docked list box claim its strip before the
        ' fill-docked grid takes the rest.
        Controls.Add(Lists)
        Lists.Items.AddRange({"Items", "Item groups", "Item types", "Control items"})
        ' Setting the index raises SelectedIndexChanged, so the first list already loads in the
        ' constructor.
        Lists.SelectedIndex = 0
    End Sub

    Private Sub ShowList(ByVal sender As Object, ByVal e As EventArgs) Handles Lists.SelectedIndexChanged
        Select Case Lists.SelectedIndex
            Case 0 : Grid.DataSource = GetItemCode()
            Case 1 : Grid.DataSource = GetItemGroup()
            Case 2 : Grid.DataSource = GetItemType()
            Case 3 : Grid.DataSource = GetCtrlItems()
        End Select
    End Sub
End Class
