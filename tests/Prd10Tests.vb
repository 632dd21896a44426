''' <summary>PRD10: load, save through the procedures, and the empty-field rule of its grids.</summary>
Public Class Prd10Tests
    Implements IDisposable

    Private ReadOnly form As NorriFen.PRD10

    ''' <summary>
    ''' Each test starts from a known table: logs in, deletes every level starting with T, seeds
    ''' T_OLD and T_DEL, then shows a fresh PRD10 and pumps so its load finishes.
    ''' </summary>
    Public Sub New()
        TestDb.LogIn()
        TestDb.Exec("DELETE FROM [cs_score_range] WHERE [level] LIKE 'T%'")
        TestDb.Exec("INSERT INTO [cs_score_range] ([level],[min_score],[max_score]) VALUES ('T_OLD', 1, 2), ('T_DEL', 3, 4)")
        form = New NorriFen.PRD10
        RunAnswering(Sub() form.Show())
        Pump()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Finds a loaded row by LEVEL; it returns Nothing when the key is absent and throws when the
    ''' key appears twice.
    ''' </summary>
    Private Function Level(key As String) As DataRow
        Return form.DataTable1.Rows.Cast(Of DataRow).SingleOrDefault(Function(r) r("LEVEL").ToString = key)
    End Function

    <Fact>
    Public Sub OpensFromMenuLinkAndLoadsTheThreeTables()
        Dim menu = NorriFen.My.MyProject.Forms.MainMenu
        RunAnswering(Sub() menu.NavPRD10.RaiseLinkClicked())
        Dim opened = Application.OpenForms.OfType(Of NorriFen.PRD10).Last()
        Assert.Equal("PRD10", opened.Text)
        Assert.False(menu.NavPRD10.Enabled)
        Assert.NotEmpty(opened.DataTable2.Rows)
        Assert.NotEmpty(opened.DataTable3.Rows)
        Assert.Matches("^\d\d/\d\d/\d{4}$", opened.DataTable1.Rows(0)("UPDATE_TIME").ToString)
        opened.Close()
        Assert.True(menu.NavPRD10.Enabled)
    End Sub

    <Fact>
    Public Sub SaveSendsInsertRenameAndDeleteThenReloads()
        ' Adds, renames and deletes one row each, so a single save has to send all three kinds of
        ' change.
        form.DataTable1.Rows.Add("T_NEW", 5, 6)
        Level("T_OLD")("LEVEL") = "T_REN"
        Level("T_DEL").Delete()
        ' Exactly one message box may appear, and it must be the success text.
        Assert.Equal({"บันทึกข้อมูลเรียบร้อยแล้ว"}, RunAnswering(Sub() form.BtnSaveLEVEL.PerformClick()))
        Assert.Null(Level("T_OLD"))
        Assert.Null(Level("T_DEL"))
        ' USER_ID is never set by the test, so ADMIN on the new and renamed rows shows that the
        ' grid was reloaded from the table after saving.
        Assert.Equal("ADMIN", Level("T_NEW")("USER_ID"))
        Assert.Equal("ADMIN", Level("T_REN")("USER_ID"))
        ' The renamed row still has T_OLD's min_score of 1, so the rename changed the key of the
        ' existing row and kept its other values.
        Assert.Equal("1", TestDb.Exec("SELECT [min_score] FROM [cs_score_range] WHERE [level] = 'T_REN'").ToString)
    End Sub

    <Fact>
    Public Sub FailingProcedureShowsItsMessageAndReloads()
        ' Adds a second T_OLD, which duplicates the seeded key, so the save is expected to fail.
        form.DataTable1.Rows.Add("T_OLD", 7, 8)
        Dim messages = RunAnswering(Sub() form.BtnSaveLEVEL.PerformClick())
        Assert.NotEqual("บันทึกข้อมูลเรียบร้อยแล้ว", Assert.Single(messages))
        ' After the reload, only the stored T_OLD is left and the unsaved duplicate is gone.
        Assert.Equal(1, form.DataTable1.Rows.Cast(Of DataRow).Count(Function(r) r("LEVEL").ToString = "T_OLD"))
    End Sub

    ''' <summary>Clicks the control as the mouse does, through its button down and up messages.</summary>
    Private Shared Sub MouseClick(ByVal target As Control)
        ' WndProc is protected on Control, so it is reached by reflection to feed the messages
        ' straight to the target.
        Dim wndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each msg As Integer In {&H201, &H202}
            ' wParam 1 on the down message marks the left button as held; lParam packs y in the
            ' high word and x in the low word, so the click lands at point 5,5 inside the control.
            wndProc.Invoke(target, {Message.Create(target.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(5 << 16 Or 5))})
        Next
    End Sub

    <Fact>
    Public Sub RowWithEmptyFieldIsRefusedOnEachGrid()
        ' Each tuple holds the grid, the column to fill, the expected refusal text, the tab page
        ' that holds the grid, and that tab's save button.
        For Each c In {(form.GridControl1, "LEVEL", "[MIN SCORE] ห้ามเป็นค่าว่าง ", form.XtraTabPage1, form.BtnSaveLEVEL),
                       (form.GridControl2, "ED_CODE", "[Education Name] ห้ามเป็นค่าว่าง ", form.XtraTabPage2, form.BtnSaveStartScore),
                       (form.GridControl3, "GRADE", "[SCORE UP] ห้ามเป็นค่าว่าง ", form.XtraTabPage3, form.BtnSavePoint)}
            ' Selects the tab first so the grid is shown and can take focus.
            form.XtraTabControl1.SelectedTabPage = c.Item4
            Dim grid = c.Item1.Grid
            grid.Focus()
            c.Item1.AddRow()
            Dim added = grid.CurrentCell.RowIndex
            ' Fills only this column and leaves the field named in the message empty.
            grid.Rows(added).Cells(c.Item2).Value = "T_X"
            ' Moving the current cell to row 0 tries to leave the new row, which must raise the
            ' empty-field message exactly once.
            Assert.Equal({c.Item3}, RunAnswering(Sub() grid.CurrentCell = grid.Rows(0).Cells(c.Item2)))
            ' SAVE shows the same message and saves nothing, which would show a message of its own.
            Assert.Equal({c.Item3}, RunAnswering(Sub() MouseClick(c.Item5)))
            ' The current cell is still on the added row, so leaving it was refused.
            Assert.Equal(added, grid.CurrentCell.RowIndex)
            ' Removes the unfinished row so the next grid in the loop starts clean.
            c.Item1.DeleteRow()
        Next
    End Sub

End Class
