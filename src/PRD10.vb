' Maintains three SQL Server scoring tables through editable grids: score ranges per level,
' starting score and base salary per education code, and score increase per grade. On load, each
' table is read with a plain SELECT into its own DataTable. Each save button sends that table's
' pending inserts, edits and deletes through a set of stored procedures, then reads the table
' again. All reads and writes share the one connection field. Each grid's ValidateRow handler
' rejects a row that has an empty required column, so that row cannot reach a save.
Imports System.Data.SqlClient
Public Class PRD10
    ''' <summary>
    ''' Every adapter command in the form is created from this one connection. Fill and Update open
    ''' it when it is closed and close it again afterwards, so no method here opens or closes it by
    ''' hand.
    ''' </summary>
    Dim sqlconn As New SqlConnection(GetSqlConnString)

#Region "LOAD TABLE"
    ''' <summary>
    ''' Reloads the level ranges into DataTable1, which GridView1 validates by the same column
    ''' names. The rows come back sorted by LEVEL.
    ''' </summary>
    Private Sub LoadTableLEVEL()
        Try
            Dim sqldac As New SqlDataAdapter
            sqldac.SelectCommand = sqlconn.CreateCommand

            ' Style 103 makes UPDATE_TIME a dd/mm/yyyy string, so that column reaches the
            ' DataTable as text rather than as a date.
            sqldac.SelectCommand.CommandText = " SELECT [LEVEL],[MIN_SCORE],[MAX_SCORE],[USER_ID],CONVERT(VARCHAR(10),UPDATE_TIME,103) UPDATE_TIME " & vbCrLf & _
                                               " FROM [CS_SCORE_RANGE]  " & vbCrLf & _
                                               " ORDER BY [LEVEL] "
            ' Fill adds to whatever rows the table already holds, so clearing first stops a reload
            ' from stacking a second copy on top of the first. It also throws away any unsaved
            ' grid edits.
            DataTable1.Clear()
            sqldac.Fill(DataTable1)
        Catch ex As Exception
            ' A failed read is reported and swallowed. Because Clear has already run, the table is
            ' left empty or partly filled rather than showing stale rows.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as LoadTableLEVEL, for education codes into DataTable2, sorted by ED_CODE.
    ''' </summary>
    Private Sub LoadTableSTART()
        Try
            Dim sqldac As New SqlDataAdapter
            sqldac.SelectCommand = sqlconn.CreateCommand

            sqldac.SelectCommand.CommandText = " SELECT [ED_CODE],[ED_NAME],[START_SCORE],[BASE_SALARY],[USER_ID],CONVERT(VARCHAR(10),UPDATE_TIME,103) UPDATE_TIME " & vbCrLf & _
                                               " FROM [CS_SCORE_EDU] " & vbCrLf & _
                                               " ORDER BY [ED_CODE] "
            DataTable2.Clear()
            sqldac.Fill(DataTable2)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern again, for grades into DataTable3, sorted by GRADE.
    ''' </summary>
    Private Sub LoadTablePOINT()
        Try
            Dim sqldac As New SqlDataAdapter
            sqldac.SelectCommand = sqlconn.CreateCommand

            sqldac.SelectCommand.CommandText = " SELECT [GRADE],[SCORE_UP],[USER_ID],CONVERT(VARCHAR(10),UPDATE_TIME,103) UPDATE_TIME " & vbCrLf & _
                                               " FROM [CS_SCORE_UP] " & vbCrLf & _
                                               " ORDER BY [GRADE] "
            DataTable3.Clear()
            sqldac.Fill(DataTable3)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Runs however the form is closed, so NavPRD10 on MainMenu is enabled again on every exit
    ''' path.
    ''' </summary>
    Private Sub PRD10_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MainMenu.NavPRD10.Enabled = True
    End Sub

    Private Sub PRD10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The three loads are independent. Each catches its own error, so one failing table does
        ' not stop the other two from loading.
        Call LoadTableLEVEL()
        Call LoadTableSTART()
        Call LoadTablePOINT()
    End Sub

#Region "SAVE DATA"
    ''' <summary>
    ''' Builds an adapter whose three commands each call a stored procedure. Update then walks
    ''' DataTable1 and sends each row to the command that matches its row state.
    ''' </summary>
    Private Sub BtnSaveLEVEL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveLEVEL.Click
        Try
            Dim sqldac As New SqlDataAdapter

            sqldac.UpdateCommand = sqlconn.CreateCommand
            sqldac.UpdateCommand.CommandType = CommandType.StoredProcedure
            sqldac.UpdateCommand.CommandText = "PRD10_LEVEL_UPDATE"
            ' This value is bound once and has no SourceColumn, so every row in the batch is sent
            ' with the same LoginUser.
            sqldac.UpdateCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.UpdateCommand.Parameters.Add("@P_LEVEL", SqlDbType.VarChar, 50)
            sqldac.UpdateCommand.Parameters.Add("@p_ORI_LEVEL", SqlDbType.VarChar, 50)
            sqldac.UpdateCommand.Parameters.Add("@P_MIN_SCORE", SqlDbType.Int)
            sqldac.UpdateCommand.Parameters.Add("@P_MAX_SCORE", SqlDbType.Int)
            ' Sending both versions of LEVEL lets the procedure find a row whose key was edited.
            ' For example, renaming level "A" to "B" passes @P_LEVEL = "B" and @p_ORI_LEVEL = "A".
            sqldac.UpdateCommand.Parameters("@P_LEVEL").SourceColumn = "LEVEL"
            sqldac.UpdateCommand.Parameters("@P_LEVEL").SourceVersion = DataRowVersion.Current
            sqldac.UpdateCommand.Parameters("@p_ORI_LEVEL").SourceColumn = "LEVEL"
            sqldac.UpdateCommand.Parameters("@p_ORI_LEVEL").SourceVersion = DataRowVersion.Original
            ' With no SourceVersion set, these take the row's Current value, the number as edited
            ' in the grid.
            sqldac.UpdateCommand.Parameters("@P_MIN_SCORE").SourceColumn = "MIN_SCORE"
            sqldac.UpdateCommand.Parameters("@P_MAX_SCORE").SourceColumn = "MAX_SCORE"

            sqldac.InsertCommand = sqlconn.CreateCommand
            sqldac.InsertCommand.CommandType = CommandType.StoredProcedure
            sqldac.InsertCommand.CommandText = "PRD10_LEVEL_INSERT"
            sqldac.InsertCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.InsertCommand.Parameters.Add("@P_LEVEL", SqlDbType.VarChar, 50)
            sqldac.InsertCommand.Parameters.Add("@P_MIN_SCORE", SqlDbType.Int)
            sqldac.InsertCommand.Parameters.Add("@P_MAX_SCORE", SqlDbType.Int)
            sqldac.InsertCommand.Parameters("@P_LEVEL").SourceColumn = "LEVEL"
            sqldac.InsertCommand.Parameters("@P_MIN_SCORE").SourceColumn = "MIN_SCORE"
            sqldac.InsertCommand.Parameters("@P_MAX_SCORE").SourceColumn = "MAX_SCORE"

            ' Only the key column is mapped for a delete, so the procedure identifies the row by
            ' LEVEL alone.
            sqldac.DeleteCommand = sqlconn.CreateCommand
            sqldac.DeleteCommand.CommandType = CommandType.StoredProcedure
            sqldac.DeleteCommand.CommandText = "PRD10_LEVEL_DELETE"
            sqldac.DeleteCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.DeleteCommand.Parameters.Add("@P_LEVEL", SqlDbType.VarChar, 50)
            sqldac.DeleteCommand.Parameters("@P_LEVEL").SourceColumn = "LEVEL"

            ' Added rows go to the insert procedure, Modified rows to the update procedure and
            ' Deleted rows to the delete procedure; Unchanged rows are skipped. The first failing
            ' row throws and ends the batch, so rows after it are not sent.
            sqldac.Update(Me.DataTable1)

            DataTable1.AcceptChanges()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The reload sits outside the Try, so it runs after a failure too. Any edits that were not
        ' saved are replaced by what the database now holds.
        Call LoadTableLEVEL()

    End Sub

    ''' <summary>
    ''' Same adapter pattern as the level save, for DataTable2. ED_CODE is the key, sent as both
    ''' Current and Original, and ED_NAME is passed as VarChar up to 250 characters.
    ''' </summary>
    Private Sub BtnSaveStartScore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveStartScore.Click
        Try
            Dim sqldac As New SqlDataAdapter
            sqldac.UpdateCommand = sqlconn.CreateCommand
            sqldac.UpdateCommand.CommandType = CommandType.StoredProcedure
            sqldac.UpdateCommand.CommandText = "PRD10_START_UPDATE"
            sqldac.UpdateCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.UpdateCommand.Parameters.Add("@P_ED_CODE", SqlDbType.VarChar, 50)
            sqldac.UpdateCommand.Parameters.Add("@p_ORI_ED_CODE", SqlDbType.VarChar, 50)
            sqldac.UpdateCommand.Parameters.Add("@P_ED_NAME", SqlDbType.VarChar, 250)
            sqldac.UpdateCommand.Parameters.Add("@P_START_SCORE", SqlDbType.Int)
            sqldac.UpdateCommand.Parameters.Add("@P_BASE_SALARY", SqlDbType.Decimal)
            sqldac.UpdateCommand.Parameters("@P_ED_CODE").SourceColumn = "ED_CODE"
            sqldac.UpdateCommand.Parameters("@P_ED_CODE").SourceVersion = DataRowVersion.Current
            sqldac.UpdateCommand.Parameters("@p_ORI_ED_CODE").SourceColumn = "ED_CODE"
            sqldac.UpdateCommand.Parameters("@p_ORI_ED_CODE").SourceVersion = DataRowVersion.Original
            sqldac.UpdateCommand.Parameters("@P_ED_NAME").SourceColumn = "ED_NAME"
            sqldac.UpdateCommand.Parameters("@P_START_SCORE").SourceColumn = "START_SCORE"
            sqldac.UpdateCommand.Parameters("@P_BASE_SALARY").SourceColumn = "BASE_SALARY"

            sqldac.InsertCommand = sqlconn.CreateCommand
            sqldac.InsertCommand.CommandType = CommandType.StoredProcedure
            sqldac.InsertCommand.CommandText = "PRD10_START_INSERT"
            sqldac.InsertCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.InsertCommand.Parameters.Add("@P_ED_CODE", SqlDbType.VarChar, 50)
            sqldac.InsertCommand.Parameters.Add("@P_ED_NAME", SqlDbType.VarChar, 250)
            sqldac.InsertCommand.Parameters.Add("@P_START_SCORE", SqlDbType.Int)
            sqldac.InsertCommand.Parameters.Add("@P_BASE_SALARY", SqlDbType.Decimal)
            sqldac.InsertCommand.Parameters("@P_ED_CODE").SourceColumn = "ED_CODE"
            sqldac.InsertCommand.Parameters("@P_ED_NAME").SourceColumn = "ED_NAME"
            sqldac.InsertCommand.Parameters("@P_START_SCORE").SourceColumn = "START_SCORE"
            sqldac.InsertCommand.Parameters("@P_BASE_SALARY").SourceColumn = "BASE_SALARY"

            ' The delete procedure receives only ED_CODE and the user.
            sqldac.DeleteCommand = sqlconn.CreateCommand
            sqldac.DeleteCommand.CommandType = CommandType.StoredProcedure
            sqldac.DeleteCommand.CommandText = "PRD10_START_DELETE"
            sqldac.DeleteCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.DeleteCommand.Parameters.Add("@P_ED_CODE", SqlDbType.VarChar, 50)
            sqldac.DeleteCommand.Parameters("@P_ED_CODE").SourceColumn = "ED_CODE"

            sqldac.Update(Me.DataTable2)

            DataTable2.AcceptChanges()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Call LoadTableSTART()

    End Sub

    ''' <summary>
    ''' Same pattern for DataTable3, keyed on GRADE, with SCORE_UP as the only other value.
    ''' </summary>
    Private Sub BtnSavePoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSavePoint.Click
        Try
            Dim sqldac As New SqlDataAdapter
            sqldac.UpdateCommand = sqlconn.CreateCommand
            sqldac.UpdateCommand.CommandType = CommandType.StoredProcedure
            sqldac.UpdateCommand.CommandText = "PRD10_POINT_UPDATE"
            sqldac.UpdateCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.UpdateCommand.Parameters.Add("@P_GRADE", SqlDbType.VarChar, 50)
            sqldac.UpdateCommand.Parameters.Add("@p_ORI_GRADE", SqlDbType.VarChar, 50)
            sqldac.UpdateCommand.Parameters.Add("@P_SCORE_UP", SqlDbType.Int)
            sqldac.UpdateCommand.Parameters("@P_GRADE").SourceColumn = "GRADE"
            sqldac.UpdateCommand.Parameters("@P_GRADE").SourceVersion = DataRowVersion.Current
            ' Passing the Original GRADE lets an edited grade still match its stored row. For
            ' example, changing "C" to "C+" sends @p_ORI_GRADE = "C".
            sqldac.UpdateCommand.Parameters("@p_ORI_GRADE").SourceColumn = "GRADE"
            sqldac.UpdateCommand.Parameters("@p_ORI_GRADE").SourceVersion = DataRowVersion.Original
            sqldac.UpdateCommand.Parameters("@P_SCORE_UP").SourceColumn = "SCORE_UP"


            sqldac.InsertCommand = sqlconn.CreateCommand
            sqldac.InsertCommand.CommandType = CommandType.StoredProcedure
            sqldac.InsertCommand.CommandText = "PRD10_POINT_INSERT"
            sqldac.InsertCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.InsertCommand.Parameters.Add("@P_GRADE", SqlDbType.VarChar, 50)
            sqldac.InsertCommand.Parameters.Add("@P_SCORE_UP", SqlDbType.Int)
            sqldac.InsertCommand.Parameters("@P_GRADE").SourceColumn = "GRADE"
            sqldac.InsertCommand.Parameters("@P_SCORE_UP").SourceColumn = "SCORE_UP"

            sqldac.DeleteCommand = sqlconn.CreateCommand
            sqldac.DeleteCommand.CommandType = CommandType.StoredProcedure
            sqldac.DeleteCommand.CommandText = "PRD10_POINT_DELETE"
            sqldac.DeleteCommand.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            sqldac.DeleteCommand.Parameters.Add("@P_GRADE", SqlDbType.VarChar, 50)
            sqldac.DeleteCommand.Parameters("@P_GRADE").SourceColumn = "GRADE"

            sqldac.Update(Me.DataTable3)

            DataTable3.AcceptChanges()
            MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Call LoadTablePOINT()
    End Sub
#End Region

#Region "CHECK DATA"
    ''' <summary>
    ''' Called by the grid before it commits a row. Setting Valid to False keeps the user on that
    ''' row and shows ErrorText.
    ''' </summary>
    Private Sub GridView1_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView1.ValidateRow
        Dim row As DataRowView = e.Row

        ' DBNull.ToString returns an empty string, so both a null and a blank cell fail here. A
        ' zero score passes because it becomes "0". The checks stop at the first empty column
        ' found, in the order LEVEL, MIN_SCORE, MAX_SCORE.
        If row.Row("LEVEL").ToString = "" Then
            e.ErrorText = "[LEVEL] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        ElseIf row.Row("MIN_SCORE").ToString = "" Then
            e.ErrorText = "[MIN SCORE] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        ElseIf row.Row("MAX_SCORE").ToString = "" Then
            e.ErrorText = "[MAX SCORE] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        End If
    End Sub
    ''' <summary>
    ''' Requires all four education columns, checked in column order. Only the first empty one is
    ''' reported.
    ''' </summary>
    Private Sub GridView2_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView2.ValidateRow
        Dim row As DataRowView = e.Row
        If row.Row("ED_CODE").ToString = "" Then
            e.ErrorText = "[Education Code] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        ElseIf row.Row("ED_NAME").ToString = "" Then
            e.ErrorText = "[Education Name] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        ElseIf row.Row("START_SCORE").ToString = "" Then
            e.ErrorText = "[Start Score] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        ElseIf row.Row("BASE_SALARY").ToString = "" Then
            e.ErrorText = "[Base Salary] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        End If
    End Sub
    ''' <summary>
    ''' Requires GRADE and SCORE_UP. A SCORE_UP of 0 is accepted, since only empty or null values
    ''' fail.
    ''' </summary>
    Private Sub GridView3_ValidateRow(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs) Handles GridView3.ValidateRow
        Dim row As DataRowView = e.Row
        If row.Row("GRADE").ToString = "" Then
            e.ErrorText = "[GRADE] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        ElseIf row.Row("SCORE_UP").ToString = "" Then
            e.ErrorText = "[SCORE UP] ห้ามเป็นค่าว่าง "
            e.Valid = False
            Return
        End If
    End Sub
#End Region

End Class
