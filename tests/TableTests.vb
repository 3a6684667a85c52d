Imports System.Reflection

''' <summary>The speed table on the tab "Geschwindigkeitsprogression", used as a user does: the tab
''' is opened first, then the grid gets its keys.</summary>
Public Class TableTests

    Private Shared Function OpenTable(ByVal driver As FormDriver) As DataGridView
        ' After loading, the table holds 120/140 and then 80/120, out of order, as the later
        ' assertions show.
        driver.Load(driver.Source(".db 80, 120" & vbCrLf & ".db 120, 140", ".db 120, 140" & vbCrLf & ".db 80, 120"))
        Dim tabs As TabControl = driver.Get(Of TabControl)("TabControl1")
        tabs.SelectedTab = driver.Get(Of TabPage)("Geschwindigkeitsprogression")
        ' DoEvents handles the pending messages so the tab change takes effect before the grid is
        ' read.
        Application.DoEvents()
        Return driver.Get(Of DataGridView)("ProgressionTable")
    End Function

    Private Shared Sub Press(ByVal grid As DataGridView, ByVal key As Keys)
        ' ProcessDataGridViewKey is not public, so reflection calls it on the grid. This handles
        ' the key as the grid would without needing keyboard focus.
        GetType(DataGridView).GetMethod("ProcessDataGridViewKey", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grid, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>Clicks the cell, types text and presses Enter.</summary>
    Private Shared Sub Type(ByVal grid As DataGridView, ByVal row As Integer, ByVal column As Integer, ByVal text As String)
        grid.CurrentCell = grid.Rows(row).Cells(column)
        ' BeginEdit(True) selects the cell's text, so the typed text replaces it instead of being
        ' added.
        grid.BeginEdit(True)
        grid.EditingControl.Text = text
        ' Enter commits the edit, and any check on the value runs then.
        Press(grid, Keys.Enter)
    End Sub

    Private Shared Function Shown(ByVal grid As DataGridView) As String
        ' The new-row placeholder is skipped. Each row shows as speed/percentage, for example
        ' "80/120".
        Return String.Join(" ", grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value & "/" & r.Cells(1).Value))
    End Function

    <Fact>
    Sub TypedValueStaysAndIsSaved()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       Dim grid As DataGridView = OpenTable(driver)
                       Type(grid, 0, 0, "100")
                       ' The grid keeps the typed row where it was, but Save writes the rows
                       ' sorted by speed, so 80 comes before 100.
                       Assert.Equal("100/140 80/120", Shown(grid))
                       Assert.Contains(".db 80, 120" & vbCrLf & ".db 100, 140" & vbCrLf & "end_speedprogression:", driver.Save("gespeichert.asm"))
                   End Sub)
    End Sub

    <Fact>
    Sub TypedPercentageIsClampedToTheWheelsLimit()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       Dim grid As DataGridView = OpenTable(driver)
                       ' Row 1, column 1 is the percentage of the 80 speed row.
                       Type(grid, 1, 1, "200")
                       ' With Rad 168 a percentage above 252 / 168 * 100 = 150 is cut to 150.
                       Assert.Equal("120/140 80/150", Shown(grid))
                   End Sub)
    End Sub

    <Fact>
    Sub SortButtonSortsTheRowsShownAndSaveWritesThem()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       Dim grid As DataGridView = OpenTable(driver)
                       ' Button2 sorts the grid itself, not only the saved output.
                       driver.Get(Of Button)("Button2").PerformClick()
                       Assert.Equal("80/120 120/140", Shown(grid))
                       Assert.Contains("speedprogression:" & vbCrLf & ".db 80, 120" & vbCrLf & ".db 120, 140" & vbCrLf & "end_speedprogression:", driver.Save("gespeichert.asm"))
                   End Sub)
    End Sub

    <Fact>
    Sub RowDeletedWithDelIsGoneFromTheSavedTable()
        Dim driver As New FormDriver()
        driver.Run(Sub()
                       Dim grid As DataGridView = OpenTable(driver)
                       grid.CurrentCell = grid.Rows(0).Cells(0)
                       ' Delete removes the selected rows, so row 0 is both the current cell and
                       ' selected before the key is sent.
                       grid.Rows(0).Selected = True
                       Press(grid, Keys.Delete)
                       Assert.Equal("80/120", Shown(grid))
                       ' Only the 80/120 row remains between the start and end labels of the saved
                       ' table.
                       Assert.Contains("speedprogression:" & vbCrLf & ".db 80, 120" & vbCrLf & "end_speedprogression:", driver.Save("gespeichert.asm"))
                   End Sub)
    End Sub

End Class
