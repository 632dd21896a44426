''' <summary>GLDATA: view data with totals, its checks, export to Excel, clear and retirement.</summary>
Public Class GldataTests
    Implements IDisposable

    ''' <summary>
    ''' The GLDATA form under test, opened fresh by the constructor and closed by Dispose for each
    ''' test.
    ''' </summary>
    Private ReadOnly form As NorriFen.GLDATA

    Public Sub New()
        ' Branch 7 is cleared first so reruns do not add duplicate rows and change the totals.
        TestDb.Exec("DELETE FROM [gl_data] WHERE [branch] = '7'")
        ' Each entry is kind, gcode and total_inc; gname becomes "G" plus the gcode, so 2000 gives
        ' G2000.
        For Each r In {({"SALARY", "1000", 10}), ({"SALARY", "2000", 20}), ({"SALARY", "2000", 30}),
                       ({"SALARY", "2001", 40}), ({"SALARY", "3000", 50}), ({"JAPAN", "2000", 60}), ({"JAPAN", "2001", 70}),
                       ({"BONUS", "2000", 80}), ({"BONUS", "2001", 90}), ({"RETIREMENT", "2000", 80}), ({"RETIREMENT", "2001", 90}),
                       ({"RETIREMENT_NEW", "2000", 80}), ({"RETIREMENT_NEW", "2001", 90})}
            ' r(0), r(1), "G" & r(1) and r(2) fill @p0 to @p3; the pay date 2024-03-25 matches the
            ' form's 25/03/2567 (2567 - 543 = 2024).
            TestDb.Exec("INSERT INTO [gl_data] ([kind],[pay_date],[branch],[gcode],[gname],[ot_inc],[ot_plus_inc],[total_inc],[fund],[sso],[covid]) " &
                        "VALUES (@p0, '2024-03-25', '7', @p1, @p2, 1, 2, @p3, 3, 4, 5)", r(0), r(1), "G" & r(1), r(2))
        Next
        form = New NorriFen.GLDATA
        RunAnswering(Sub() form.Show())
        form.TbxPayDate.Text = "25/03/2567"
        form.TbxBranch.Text = "7"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Shows each grid row as GCODE:GNAME:TOTAL_INC, with the total formatted "0" so 50.00 reads
    ''' 50, and the grand-total row, with an empty code, reads ":TOTAL:150".
    ''' </summary>
    Private Function Rows() As String()
        Return form.DataTable1.Rows.Cast(Of DataRow).Select(Function(r) r("GCODE").ToString & ":" & r("GNAME").ToString & ":" & CDec(r("TOTAL_INC")).ToString("0")).ToArray()
    End Function

    <Fact>
    Public Sub SalaryGivesTotalAndEachSubtotalUnderItsDepartment()
        form.TbxType.Text = "1"
        ' An empty result means the click raised no message.
        Assert.Empty(RunAnswering(Sub() form.BtnViewData.PerformClick()))
        ' Only codes 2000 and 2001 get a subtotal row (20 + 30 = 50, and 40); the grand total adds
        ' the detail rows only: 10 + 20 + 30 + 40 + 50 = 150.
        Assert.Equal({"1000:G1000:10", "2000:G2000:20", "2000:G2000:30", "2000:ฝ่ายธุรกิจ:50",
                      "2001:G2001:40", "2001:ฝ่ายธุรกิจ:40", "3000:G3000:50", ":TOTAL:150"}, Rows())
    End Sub

    <Theory>
    <InlineData("2")>
    <InlineData("3")>
    <InlineData("6")>
    Public Sub BonusAndRetirementFromPayDateGiveTotalAndSubtotals(ByVal type As String)
        form.TbxType.Text = type
        Assert.Empty(RunAnswering(Sub() form.BtnViewData.PerformClick()))
        ' Types 2, 3 and 6 each read their own kind's rows, 80 and 90, giving a total of 170.
        Assert.Equal({"2000:G2000:80", "2000:ฝ่ายธุรกิจ:80", "2001:G2001:90", "2001:ฝ่ายธุรกิจ:90", ":TOTAL:170"}, Rows())
    End Sub

    <Fact>
    Public Sub JapanSalaryGivesGrandTotalOnly()
        form.TbxType.Text = "4"
        form.BtnViewData.PerformClick()
        ' Japan rows 60 + 70 = 130, with no subtotal rows.
        Assert.Equal({"2000:G2000:60", "2001:G2001:70", ":TOTAL:130"}, Rows())
    End Sub

    <Fact>
    Public Sub EmptyPayDateOrBranchIsRefused()
        form.TbxPayDate.Text = ""
        ' The view button rejects the empty pay date and the export button rejects the empty
        ' branch, each with its own message.
        Assert.Equal({"กรุณาระบุงวดวันที่จ่ายเงิน"}, RunAnswering(Sub() form.BtnViewData.PerformClick()))
        form.TbxPayDate.Text = "25/03/2567"
        form.TbxBranch.Text = ""
        Assert.Equal({"กรุณาสาขา"}, RunAnswering(Sub() form.btnToExcel.PerformClick()))
        ' Neither refusal fills the grid.
        Assert.Equal(0, form.DataTable1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesWhatTheGridShows()
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "gldata-test.xls")
        ' Deleted first so a file left by an earlier run cannot pass the checks.
        IO.File.Delete(path)
        form.TbxType.Text = "4"
        Dim messages = RunAnswering(Sub() form.btnToExcel.PerformClick(),
                                    Sub(f)
                                        ' Every form other than the save dialog is closed; in the
                                        ' dialog the editable combo box takes the file name and
                                        ' Save is clicked.
                                        If f.Text <> "Save As" Then f.Close() : Return
                                        f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                                        f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                    End Sub)
        Assert.Equal({"Save As", "Export complete"}, messages)
        Using file = IO.File.OpenRead(path)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(file).GetSheetAt(0)
            Dim cells = Function(r As Integer) sheet.GetRow(r).Cells.Select(Function(c) c.ToString()).ToList()
            ' A header row, the two Japan rows and the TOTAL row (index 3) make four rows.
            Assert.Equal(4, sheet.LastRowNum + 1)
            Assert.Contains(form.colGName.Caption, cells(0))
            Assert.Contains("TOTAL", cells(3))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesFieldsAndGrid()
        form.TbxType.Text = "4"
        form.BtnViewData.PerformClick()
        form.btnClear.PerformClick()
        Assert.Equal("", form.TbxPayDate.Text)
        ' Clear empties the pay date and puts the type back to 1.
        Assert.Equal("1", form.TbxType.Text)
        Assert.Equal(0, form.DataTable1.Rows.Count)
    End Sub

    <Fact>
    Public Sub RetirementRecordsYearAndUser()
        ' Year 2099 is cleared first so the row read below can only come from this click.
        TestDb.Exec("DELETE FROM [retirement_log] WHERE [year] = 2099")
        form.TbxYear.Text = "2099"
        Assert.Equal({"ประมวลผลเรียบร้อยแล้ว"}, RunAnswering(Sub() form.BtnRetirement.PerformClick()))
        ' The log row for the year records the user as ADMIN.
        Assert.Equal("ADMIN", TestDb.Exec("SELECT [user_id] FROM [retirement_log] WHERE [year] = 2099"))
    End Sub

    <Fact>
    Public Sub FailingProcedureShowsTheDatabaseMessage()
        form.TbxYear.Text = "abc"
        Dim messages = RunAnswering(Sub() form.BtnRetirement.PerformClick())
        ' The single message must be the database's error text rather than the success text.
        Assert.NotEqual("ประมวลผลเรียบร้อยแล้ว", Assert.Single(messages))
    End Sub

End Class

''' <summary>DateFunction: the Thai pay date as the procedures take it.</summary>
Public Class DateFunctionTests

    <Fact>
    Public Sub ThaiDateBecomesChristianDatabaseDate()
        ' The Buddhist-era year 2568 minus 543 gives 2025, and the date is reordered to
        ' year-month-day.
        Assert.Equal("2025-01-25", NorriFen.DateFunction.ThDate2DBDate("25/01/2568"))
    End Sub

End Class
