' Produces a GL data report from payroll stored procedures and shows or exports it to Excel, with
' a separate action that runs a retirement procedure for a year. Both buttons that read data check
' the pay date and branch boxes and then call loadData. loadData picks a procedure by the type
' code in TbxType, fills DataTable1, and adds a TOTAL row. For types 1, 2, 3 and 6 it also inserts
' subtotal rows for the 2000 and 2001 department codes. Every database action shares the
' form-level sqlconn, which the Load handler must configure first, and each action opens and
' closes it within its own Try block.
Imports System.Data.SqlClient
Public Class GLDATA

    ''' <summary>
    ''' Resets the inputs to their start state. TbxType goes back to "1", so the salary procedure is
    ''' the default. TbxBranch is not cleared and keeps its value. DataSet1.Clear removes the rows
    ''' already loaded.
    ''' </summary>
    Private Sub ClearControl()
        TbxGCodeFrom.Text = ""
        TbxGCodeTo.Text = ""
        TbxPayDate.Text = ""
        TbxType.Text = "1"
        DataSet1.Clear()
    End Sub

    ''' <summary>
    ''' Dispatches on the exact text of TbxType. "1" selects salary, "2" bonus, "3" retirement, "4"
    ''' and "5" the two variants tagged JAPAN, and "6" the newer retirement procedure. Any other
    ''' value, including one with spaces, matches no branch, so nothing is queried and DataTable1
    ''' keeps its old rows. Each branch that runs ends the method with Exit Sub, so at most one
    ''' procedure is called.
    ''' </summary>
    Private Sub loadData()

        'SALARY
        If TbxType.Text = "1" Then
            Try
                ' The connection string must already have been set by GLDATA_Load. The Finally
                ' block closes the connection on success or failure, so the next call can open it
                ' again.
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "GL_DATA_SALARY"
                ' The pay date text is trimmed and passed through DateFunction.ThDate2DBDate.
                ' Salary (type 1) and type 4 send it as @PAY_DATE, while the other types send it
                ' as @DATE_FROM. The procedures must accept the name their branch uses.
                cmd.Parameters.AddWithValue("@PAY_DATE", DateFunction.ThDate2DBDate(TbxPayDate.Text.Trim))
                cmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)


                Dim da As New SqlDataAdapter
                da.SelectCommand = cmd
                ' Old rows are cleared before Fill, so the result holds only this run. Without the
                ' clear, Fill would append to or merge with the previous report.
                DataTable1.Clear()
                da.Fill(DataTable1)

                'SUM GRAND TOTAL
                Dim totalRow As DataRow = DataTable1.NewRow()
                totalRow("OT_INC") = 0
                totalRow("OT_PLUS_INC") = 0
                totalRow("TOTAL_INC") = 0
                totalRow("FUND") = 0
                totalRow("SSO") = 0
                totalRow("GNAME") = "TOTAL"

                ' This loop runs before totalRow is added, so the total never counts itself. Val
                ' of ToString turns a DBNull cell into "" and then 0, so null amounts add nothing.
                ' Example: OT_INC values 100, null and 250 give a total of 350.
                For Each dr As DataRow In DataTable1.Rows
                    totalRow("OT_INC") += Val(dr("OT_INC").ToString)
                    totalRow("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                    totalRow("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                    totalRow("FUND") += Val(dr("FUND").ToString)
                    totalRow("SSO") += Val(dr("SSO").ToString)
                Next
                ' The TOTAL row is appended at the end. The subtotal rows are inserted later at
                ' positions before it, so it stays last.
                DataTable1.Rows.Add(totalRow)

                'SUM TOTAL BY DEPARTMENT
                Dim totalRow2000 As DataRow = DataTable1.NewRow()
                Dim totalRow2001 As DataRow = DataTable1.NewRow()

                ' These indexes hold the position of the last row seen with each code. If no row
                ' has a code, its index stays 0. The zero-valued subtotal for that code is then
                ' inserted at position 1.
                Dim indexRow2000 As Integer = 0
                Dim indexRow2001 As Integer = 0

                totalRow2000("OT_INC") = 0
                totalRow2000("OT_PLUS_INC") = 0
                totalRow2000("TOTAL_INC") = 0
                totalRow2000("FUND") = 0
                totalRow2000("SSO") = 0

                totalRow2001("OT_INC") = 0
                totalRow2001("OT_PLUS_INC") = 0
                totalRow2001("TOTAL_INC") = 0
                totalRow2001("FUND") = 0
                totalRow2001("SSO") = 0


                totalRow2000("GCODE") = "2000"
                ' Both subtotal rows carry the same GNAME text and differ only in GCODE.
                totalRow2000("GNAME") = "ฝ่ายธุรกิจ"
                ' The branch comes from the first row. When the procedure returns no rows,
                ' row 0 is the TOTAL row itself, and both subtotal rows get an empty branch.
                totalRow2000("BRANCH") = DataTable1.Rows(0)("BRANCH")

                totalRow2001("GCODE") = "2001"
                totalRow2001("GNAME") = "ฝ่ายธุรกิจ"
                totalRow2001("BRANCH") = DataTable1.Rows(0)("BRANCH")

                ' The TOTAL row is visited here too, but its GCODE was never set. Its ToString is
                ' "", so it matches neither code and is not counted twice. Codes are compared as
                ' text, so "2000" must match exactly.
                For Each dr As DataRow In DataTable1.Rows
                    If dr("GCODE").ToString = "2000" Then
                        'total
                        totalRow2000("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2000("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2000("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2000("FUND") += Val(dr("FUND").ToString)
                        totalRow2000("SSO") += Val(dr("SSO").ToString)

                        ' IndexOf runs on each match, so the final value is the index of the last
                        ' 2000 row. Example: rows A(2000), B(2000), C(2001), TOTAL give indexes 1
                        ' for 2000 and 2 for 2001. Inserting the 2001 subtotal at 3 and then the
                        ' 2000 subtotal at 2 yields A, B, S2000, C, S2001, TOTAL.
                        indexRow2000 = DataTable1.Rows.IndexOf(dr)
                    End If

                    If dr("GCODE").ToString = "2001" Then
                        'total
                        totalRow2001("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2001("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2001("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2001("FUND") += Val(dr("FUND").ToString)
                        totalRow2001("SSO") += Val(dr("SSO").ToString)

                        indexRow2001 = DataTable1.Rows.IndexOf(dr)
                    End If

                Next
                ' Both indexes were taken before either insert, so the later 2001 subtotal goes in
                ' first and inserting the 2000 row cannot shift it off its department.
                DataTable1.Rows.InsertAt(totalRow2001, indexRow2001 + 1)
                DataTable1.Rows.InsertAt(totalRow2000, indexRow2000 + 1)


            Catch ex As Exception
                ' An error is shown to the user and not rethrown. DataTable1 may be left empty or
                ' partly filled, and callers continue as if the load finished.
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            Exit Sub
        End If

        ' Bonus works the same way as salary: a grand total is added, then subtotals for codes
        ' 2000 and 2001. Only the procedure name and the date parameter name differ.
        If TbxType.Text = "2" Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "GL_DATA_BONUS"
                cmd.Parameters.AddWithValue("@DATE_FROM", DateFunction.ThDate2DBDate(TbxPayDate.Text.Trim))
                cmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)


                Dim da As New SqlDataAdapter
                da.SelectCommand = cmd
                DataTable1.Clear()
                da.Fill(DataTable1)

                'SUM GRAND TOTAL
                Dim totalRow As DataRow = DataTable1.NewRow()
                totalRow("OT_INC") = 0
                totalRow("OT_PLUS_INC") = 0
                totalRow("TOTAL_INC") = 0
                totalRow("FUND") = 0
                totalRow("SSO") = 0
                totalRow("GNAME") = "TOTAL"

                For Each dr As DataRow In DataTable1.Rows
                    totalRow("OT_INC") += Val(dr("OT_INC").ToString)
                    totalRow("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                    totalRow("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                    totalRow("FUND") += Val(dr("FUND").ToString)
                    totalRow("SSO") += Val(dr("SSO").ToString)
                Next
                DataTable1.Rows.Add(totalRow)

                'SUM TOTAL BY DEPARTMENT
                Dim totalRow2000 As DataRow = DataTable1.NewRow()
                Dim totalRow2001 As DataRow = DataTable1.NewRow()

                Dim indexRow2000 As Integer = 0
                Dim indexRow2001 As Integer = 0

                totalRow2000("OT_INC") = 0
                totalRow2000("OT_PLUS_INC") = 0
                totalRow2000("TOTAL_INC") = 0
                totalRow2000("FUND") = 0
                totalRow2000("SSO") = 0

                totalRow2001("OT_INC") = 0
                totalRow2001("OT_PLUS_INC") = 0
                totalRow2001("TOTAL_INC") = 0
                totalRow2001("FUND") = 0
                totalRow2001("SSO") = 0


                totalRow2000("GCODE") = "2000"
                totalRow2000("GNAME") = "ฝ่ายธุรกิจ"
                ' The branch is copied from row 0 here as well. If the procedure returns nothing,
                ' that row is the TOTAL row, whose BRANCH was never set.
                totalRow2000("BRANCH") = DataTable1.Rows(0)("BRANCH")

                totalRow2001("GCODE") = "2001"
                totalRow2001("GNAME") = "ฝ่ายธุรกิจ"
                totalRow2001("BRANCH") = DataTable1.Rows(0)("BRANCH")

                For Each dr As DataRow In DataTable1.Rows
                    If dr("GCODE").ToString = "2000" Then
                        'total
                        totalRow2000("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2000("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2000("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2000("FUND") += Val(dr("FUND").ToString)
                        totalRow2000("SSO") += Val(dr("SSO").ToString)

                        indexRow2000 = DataTable1.Rows.IndexOf(dr)
                    End If

                    If dr("GCODE").ToString = "2001" Then
                        'total
                        totalRow2001("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2001("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2001("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2001("FUND") += Val(dr("FUND").ToString)
                        totalRow2001("SSO") += Val(dr("SSO").ToString)

                        indexRow2001 = DataTable1.Rows.IndexOf(dr)
                    End If

                Next
                ' The 2001 subtotal goes in first, for the same reason as in the salary branch.
                ' Both indexes point at original rows, which lie before the appended TOTAL row.
                DataTable1.Rows.InsertAt(totalRow2001, indexRow2001 + 1)
                DataTable1.Rows.InsertAt(totalRow2000, indexRow2000 + 1)


            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            Exit Sub
        End If

        ' Retirement follows the same steps as bonus, using GL_DATA_RETIREMENT with @DATE_FROM.
        If TbxType.Text = "3" Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "GL_DATA_RETIREMENT"
                cmd.Parameters.AddWithValue("@DATE_FROM", DateFunction.ThDate2DBDate(TbxPayDate.Text.Trim))
                cmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)


                Dim da As New SqlDataAdapter
                da.SelectCommand = cmd
                DataTable1.Clear()
                da.Fill(DataTable1)

                'SUM GRAND TOTAL
                Dim totalRow As DataRow = DataTable1.NewRow()
                totalRow("OT_INC") = 0
                totalRow("OT_PLUS_INC") = 0
                totalRow("TOTAL_INC") = 0
                totalRow("FUND") = 0
                totalRow("SSO") = 0
                totalRow("GNAME") = "TOTAL"

                For Each dr As DataRow In DataTable1.Rows
                    totalRow("OT_INC") += Val(dr("OT_INC").ToString)
                    totalRow("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                    totalRow("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                    totalRow("FUND") += Val(dr("FUND").ToString)
                    totalRow("SSO") += Val(dr("SSO").ToString)
                Next
                DataTable1.Rows.Add(totalRow)

                'SUM TOTAL BY DEPARTMENT
                Dim totalRow2000 As DataRow = DataTable1.NewRow()
                Dim totalRow2001 As DataRow = DataTable1.NewRow()

                Dim indexRow2000 As Integer = 0
                Dim indexRow2001 As Integer = 0

                totalRow2000("OT_INC") = 0
                totalRow2000("OT_PLUS_INC") = 0
                totalRow2000("TOTAL_INC") = 0
                totalRow2000("FUND") = 0
                totalRow2000("SSO") = 0

                totalRow2001("OT_INC") = 0
                totalRow2001("OT_PLUS_INC") = 0
                totalRow2001("TOTAL_INC") = 0
                totalRow2001("FUND") = 0
                totalRow2001("SSO") = 0


                totalRow2000("GCODE") = "2000"
                totalRow2000("GNAME") = "ฝ่ายธุรกิจ"
                totalRow2000("BRANCH") = DataTable1.Rows(0)("BRANCH")

                totalRow2001("GCODE") = "2001"
                totalRow2001("GNAME") = "ฝ่ายธุรกิจ"
                totalRow2001("BRANCH") = DataTable1.Rows(0)("BRANCH")

                For Each dr As DataRow In DataTable1.Rows
                    If dr("GCODE").ToString = "2000" Then
                        'total
                        totalRow2000("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2000("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2000("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2000("FUND") += Val(dr("FUND").ToString)
                        totalRow2000("SSO") += Val(dr("SSO").ToString)

                        indexRow2000 = DataTable1.Rows.IndexOf(dr)
                    End If

                    If dr("GCODE").ToString = "2001" Then
                        'total
                        totalRow2001("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2001("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2001("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2001("FUND") += Val(dr("FUND").ToString)
                        totalRow2001("SSO") += Val(dr("SSO").ToString)

                        indexRow2001 = DataTable1.Rows.IndexOf(dr)
                    End If

                Next
                DataTable1.Rows.InsertAt(totalRow2001, indexRow2001 + 1)
                DataTable1.Rows.InsertAt(totalRow2000, indexRow2000 + 1)


            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            Exit Sub
        End If

        '>>>>>IF JAPAN SALARY <<<<<<<<
        If TbxType.Text = "4" Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "GL_DATA_JAPAN"
                cmd.Parameters.AddWithValue("@PAY_DATE", DateFunction.ThDate2DBDate(TbxPayDate.Text.Trim))
                cmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)


                Dim da As New SqlDataAdapter
                da.SelectCommand = cmd
                DataTable1.Clear()
                da.Fill(DataTable1)

                'SUM GRAND TOTAL
                Dim totalRow As DataRow = DataTable1.NewRow()
                totalRow("OT_INC") = 0
                totalRow("OT_PLUS_INC") = 0
                totalRow("TOTAL_INC") = 0
                totalRow("FUND") = 0
                totalRow("SSO") = 0
                totalRow("GNAME") = "TOTAL"

                For Each dr As DataRow In DataTable1.Rows
                    totalRow("OT_INC") += Val(dr("OT_INC").ToString)
                    totalRow("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                    totalRow("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                    totalRow("FUND") += Val(dr("FUND").ToString)
                    totalRow("SSO") += Val(dr("SSO").ToString)
                Next
                ' The TOTAL row is the last row, and no inserts follow it in this branch.
                DataTable1.Rows.Add(totalRow)

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            Exit Sub
        End If

        '>>>>>IF JAPAN BONUS<<<<<<<
        If TbxType.Text = "5" Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "GL_DATA_BONUS_JAPAN"
                cmd.Parameters.AddWithValue("@DATE_FROM", DateFunction.ThDate2DBDate(TbxPayDate.Text.Trim))
                cmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)


                Dim da As New SqlDataAdapter
                da.SelectCommand = cmd
                DataTable1.Clear()
                da.Fill(DataTable1)

                'SUM GRAND TOTAL
                Dim totalRow As DataRow = DataTable1.NewRow()
                totalRow("OT_INC") = 0
                totalRow("OT_PLUS_INC") = 0
                totalRow("TOTAL_INC") = 0
                totalRow("FUND") = 0
                totalRow("SSO") = 0
                totalRow("GNAME") = "TOTAL"

                For Each dr As DataRow In DataTable1.Rows
                    totalRow("OT_INC") += Val(dr("OT_INC").ToString)
                    totalRow("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                    totalRow("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                    totalRow("FUND") += Val(dr("FUND").ToString)
                    totalRow("SSO") += Val(dr("SSO").ToString)
                Next
                DataTable1.Rows.Add(totalRow)

            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            Exit Sub
        End If


        'new RETIREMENT
        If TbxType.Text = "6" Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "GL_DATA_RETIREMENT_NEW"
                cmd.Parameters.AddWithValue("@DATE_FROM", DateFunction.ThDate2DBDate(TbxPayDate.Text.Trim))
                cmd.Parameters.AddWithValue("@BRANCH", TbxBranch.Text.Trim)


                Dim da As New SqlDataAdapter
                da.SelectCommand = cmd
                DataTable1.Clear()
                da.Fill(DataTable1)

                'SUM GRAND TOTAL
                Dim totalRow As DataRow = DataTable1.NewRow()
                totalRow("OT_INC") = 0
                totalRow("OT_PLUS_INC") = 0
                totalRow("TOTAL_INC") = 0
                totalRow("FUND") = 0
                totalRow("SSO") = 0
                totalRow("GNAME") = "TOTAL"

                For Each dr As DataRow In DataTable1.Rows
                    totalRow("OT_INC") += Val(dr("OT_INC").ToString)
                    totalRow("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                    totalRow("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                    totalRow("FUND") += Val(dr("FUND").ToString)
                    totalRow("SSO") += Val(dr("SSO").ToString)
                Next
                DataTable1.Rows.Add(totalRow)

                'SUM TOTAL BY DEPARTMENT
                Dim totalRow2000 As DataRow = DataTable1.NewRow()
                Dim totalRow2001 As DataRow = DataTable1.NewRow()

                Dim indexRow2000 As Integer = 0
                Dim indexRow2001 As Integer = 0

                totalRow2000("OT_INC") = 0
                totalRow2000("OT_PLUS_INC") = 0
                totalRow2000("TOTAL_INC") = 0
                totalRow2000("FUND") = 0
                totalRow2000("SSO") = 0

                totalRow2001("OT_INC") = 0
                totalRow2001("OT_PLUS_INC") = 0
                totalRow2001("TOTAL_INC") = 0
                totalRow2001("FUND") = 0
                totalRow2001("SSO") = 0


                totalRow2000("GCODE") = "2000"
                totalRow2000("GNAME") = "ฝ่ายธุรกิจ"
                totalRow2000("BRANCH") = DataTable1.Rows(0)("BRANCH")

                totalRow2001("GCODE") = "2001"
                totalRow2001("GNAME") = "ฝ่ายธุรกิจ"
                totalRow2001("BRANCH") = DataTable1.Rows(0)("BRANCH")

                For Each dr As DataRow In DataTable1.Rows
                    If dr("GCODE").ToString = "2000" Then
                        'total
                        totalRow2000("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2000("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2000("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2000("FUND") += Val(dr("FUND").ToString)
                        totalRow2000("SSO") += Val(dr("SSO").ToString)

                        indexRow2000 = DataTable1.Rows.IndexOf(dr)
                    End If

                    If dr("GCODE").ToString = "2001" Then
                        'total
                        totalRow2001("OT_INC") += Val(dr("OT_INC").ToString)
                        totalRow2001("OT_PLUS_INC") += Val(dr("OT_PLUS_INC").ToString)
                        totalRow2001("TOTAL_INC") += Val(dr("TOTAL_INC").ToString)
                        totalRow2001("FUND") += Val(dr("FUND").ToString)
                        totalRow2001("SSO") += Val(dr("SSO").ToString)

                        indexRow2001 = DataTable1.Rows.IndexOf(dr)
                    End If

                Next
                ' The later index is inserted first here too. The table then ends with the
                ' department rows, each subtotal after its last department row, and the TOTAL row
                ' last.
                DataTable1.Rows.InsertAt(totalRow2001, indexRow2001 + 1)
                DataTable1.Rows.InsertAt(totalRow2000, indexRow2000 + 1)


            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The connection string is set before any handler can open sqlconn. ClearControl then sets the
    ''' type to "1" and empties any data left in the dataset.
    ''' </summary>
    Private Sub GLDATA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = Configuration.GetSqlConnString
        ClearControl()
    End Sub

    ''' <summary>
    ''' On close, the menu entry NavGLDATA on MainMenu is enabled again.
    ''' </summary>
    Private Sub GLDATA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        MainMenu.NavGLDATA.Enabled = True
    End Sub

    ''' <summary>
    ''' Exports the same data as BtnViewData, but only after a file has been chosen. Cancelling the
    ''' dialog skips both the query and the export.
    ''' </summary>
    Private Sub btnToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToExcel.Click

        ' An empty pay date stops the handler, shows a prompt and moves focus to that box. The
        ' check compares untrimmed text, so a box holding only spaces passes and reaches
        ' ThDate2DBDate.
        If TbxPayDate.Text = "" Then
            MessageBox.Show("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPayDate.Focus()
            Exit Sub
        End If

        ' The branch is checked the same way. The type code is not checked, so an unknown type
        ' exports whatever the grid already shows.
        If TbxBranch.Text = "" Then
            MessageBox.Show("กรุณาสาขา")
            TbxBranch.Focus()
            Exit Sub
        End If

        ' The filter limits the dialog to .xls names, matching the ExportToXls format used below.
        SaveFileDialog1.Filter = "Excel File (*.xls)|*.xls"

        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' loadData handles its own errors. The export below runs even if loading failed, and
            ' writes whatever rows DataTable1 then holds.
            loadData()

            Try
                ' Columns are fitted to their content, and auto width is turned off so those
                ' fitted widths go into the file. Auto width is turned back on only after a
                ' successful export. If ExportToXls throws, the grid stays with auto width off.
                GridView1.BestFitColumns()
                GridView1.OptionsView.ColumnAutoWidth = False
                GridView1.ExportToXls(SaveFileDialog1.FileName, True)
                GridView1.OptionsView.ColumnAutoWidth = True
                MsgBox("Export complete")
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Applies the same two input checks as the export button, then reloads the grid through
    ''' loadData. Any load error is shown from inside loadData.
    ''' </summary>
    Private Sub BtnViewData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnViewData.Click

        If TbxPayDate.Text = "" Then
            MessageBox.Show("กรุณาระบุงวดวันที่จ่ายเงิน")
            TbxPayDate.Focus()
            Exit Sub
        End If

        If TbxBranch.Text = "" Then
            MessageBox.Show("กรุณาสาขา")
            TbxBranch.Focus()
            Exit Sub
        End If


        loadData()
    End Sub

    ''' <summary>
    ''' Resets the form without closing it. The branch text is kept, so it can be reused for the
    ''' next query.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControl()
    End Sub

    ''' <summary>
    ''' Runs RETIREMENT_EXEC independently of the report. It reads and writes nothing in DataTable1,
    ''' and the grid is not refreshed afterwards.
    ''' </summary>
    Private Sub BtnRetirement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetirement.Click
        Try
            sqlconn.Open()
            Dim cmd As SqlCommand = sqlconn.CreateCommand
            cmd.CommandType = CommandType.StoredProcedure
            cmd.CommandText = "[RETIREMENT_EXEC]"
            ' The year is passed as the raw text of TbxYear, neither trimmed nor checked for
            ' empty. The current login from Configuration.LoginUser is sent as @USER_ID.
            cmd.Parameters.AddWithValue("@YEAR", TbxYear.Text)
            cmd.Parameters.AddWithValue("@USER_ID", Configuration.LoginUser)
            ' ExecuteNonQuery runs the procedure without reading rows. The completion message
            ' appears only if it returns without an exception. Any error is shown instead, and the
            ' connection is closed in both cases.
            cmd.ExecuteNonQuery()
            MsgBox("ประมวลผลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
End Class
