' Stand-in for the DevExpress XtraGrid control (GridControl, GridView, GridColumn), built on
' Windows Forms: a Panel hosting a DataGridView bound through a BindingSource to DataSource /
' DataMember, showing the view's visible columns in VisibleIndex order. Leaving an edited row
' raises ValidateRow, ExportToXls writes a .xls workbook with NPOI.
Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Class ControlNavigator
        Public Property Name As String
    End Class

    Public Class GridColumnSummaryItem
        Public Property DisplayFormat As String = ""
        Public Property SummaryType As DevExpress.Data.SummaryItemType
    End Class

    ''' <summary>
    ''' The inner DataGridView: checks the row it leaves before the current cell moves to another
    ''' row; Delete deletes the current row; Insert, or Down on the last row, adds a new row.
    ''' </summary>
    Friend Class RowCheckingGrid
        Inherits DataGridView
        Friend Owner As GridControl

        ''' <summary>True when going to rowIndex would leave the current row while that row fails its check.</summary>
        Private Function LeavingRefused(rowIndex As Integer) As Boolean
            Return rowIndex >= 0 AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex <> rowIndex AndAlso Not Owner.CheckRow(CurrentCell.RowIndex)
        End Function

        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            If LeavingRefused(rowIndex) Then Return False
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ''' <summary>A click on another row is refused before it selects anything while the current row is invalid.</summary>
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If LeavingRefused(HitTest(e.X, e.Y).RowIndex) Then Return
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If Not [ReadOnly] AndAlso e.KeyData = Keys.Delete AndAlso CurrentRow IsNot Nothing Then
                Owner.DeleteRow()
                Return True
            ElseIf Not [ReadOnly] AndAlso (e.KeyData = Keys.Insert OrElse (e.KeyData = Keys.Down AndAlso (CurrentRow Is Nothing OrElse CurrentRow.Index = Rows.Count - 1))) Then
                Owner.AddRow()
                Return True
            End If
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    Public Class GridControl
        Inherits Panel
        Implements ISupportInitialize
        Private initializing As Boolean, busy As Boolean, refused As Boolean
        Private dataSrc As Object, member As String = "", view As BaseView
        Friend ReadOnly Grid As New RowCheckingGrid With {.Owner = Me, .Dock = DockStyle.Fill, .AutoGenerateColumns = False,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
        Friend Source As New BindingSource

        Public Sub New()
            Controls.Add(Grid)
            AddHandler Grid.Validating, AddressOf GridLeaving
            AddHandler Grid.DataError, Sub(s, e)
                                           e.ThrowException = False
                                           If e.RowIndex >= 0 Then Grid.Rows(e.RowIndex).ErrorText = e.Exception.Message
                                       End Sub
            AddHandler Grid.MouseDoubleClick, Sub(s, e)
                                                  If Not Grid.ReadOnly AndAlso Grid.HitTest(e.X, e.Y).Type = DataGridViewHitTestType.None Then AddRow()
                                              End Sub
            ViewCollection.Added = Sub(v) v.GridControl = Me
            AllowClosing(Grid, Function() refused)
        End Sub

        Public ReadOnly Property ViewCollection As New OwnedCollection(Of BaseView)
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator

        Public Property DataSource As Object
            Get
                Return dataSrc
            End Get
            Set(value As Object)
                dataSrc = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return member
            End Get
            Set(value As String)
                member = If(value, "")
                Bind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return view
            End Get
            Set(value As BaseView)
                view = value
                If value IsNot Nothing Then value.GridControl = Me
                Bind()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
            Bind()
        End Sub

        ''' <summary>Builds the grid's columns from the view and binds it to DataSource/DataMember.</summary>
        Friend Sub Bind()
            Dim v = TryCast(view, GridView)
            If initializing OrElse v Is Nothing OrElse v.Initializing Then Return
            Grid.DataSource = Nothing
            Grid.Columns.Clear()
            For Each c In v.ShownColumns()
                Dim dc As New DataGridViewTextBoxColumn With {.DataPropertyName = c.FieldName, .Name = c.FieldName,
                    .HeaderText = c.HeaderText()}
                If c.DisplayFormat.FormatType <> FormatType.None Then dc.DefaultCellStyle.Format = c.DisplayFormat.FormatString
                ' Of AppearanceCell and AppearanceHeader, only the horizontal alignment is applied
                ' here; their fonts and colours are ignored, unlike DevExpress, which uses them
                ' when their Use options are set.
                dc.DefaultCellStyle.Alignment = c.AppearanceCell.Alignment()
                dc.HeaderCell.Style.Alignment = c.AppearanceHeader.Alignment()
                Grid.Columns.Add(dc)
            Next
            v.Sync()
            Source = New BindingSource(dataSrc, member)
            If dataSrc IsNot Nothing Then Grid.DataSource = Source
        End Sub

        ''' <summary>
        ''' Raises the view's ValidateRow for a row that was edited or added; for an invalid row
        ''' e.ErrorText is shown in a message box and False is returned, which keeps the user on it.
        ''' A new row left untouched is dropped.
        ''' </summary>
        Friend Function CheckRow(index As Integer) As Boolean
            Dim v = TryCast(view, GridView)
            If busy OrElse v Is Nothing OrElse index < 0 OrElse index >= Grid.Rows.Count Then Return True
            If Grid.IsCurrentCellInEditMode Then Grid.CommitEdit(DataGridViewDataErrorContexts.Commit)
            Dim r = Grid.Rows(index), drv = TryCast(r.DataBoundItem, DataRowView)
            If drv Is Nothing Then Return True
            If drv.Row.RowState = DataRowState.Added AndAlso drv.Row.ItemArray.All(Function(x) IsDBNull(x)) Then
                Grid.CancelEdit()
                DropRow(index)
                Return True
            End If
            If Not (drv.IsEdit OrElse drv.Row.RowState = DataRowState.Added OrElse drv.Row.RowState = DataRowState.Modified) Then Return True
            Dim e As New ValidateRowEventArgs(drv)
            v.RaiseValidateRow(e)
            refused = Not e.Valid
            ' Only ErrorText is shown here, with an OK button; by default DevExpress also asks
            ' whether to correct the value, and answering no there discards the row's changes.
            If refused Then MessageBox.Show(e.ErrorText)
            Return e.Valid
        End Function

        Private Sub DropRow(index As Integer)
            busy = True
            Try
                Source.RemoveAt(index)
            Finally
                busy = False
            End Try
        End Sub

        ''' <summary>Deletes the current row from the table (a row added since loading goes entirely).</summary>
        Friend Sub DeleteRow()
            If Grid.CurrentRow IsNot Nothing Then Grid.CancelEdit() : DropRow(Grid.CurrentRow.Index)
        End Sub

        ''' <summary>Leaves the current row (if it is valid) for a new empty row added to the table.</summary>
        Friend Sub AddRow()
            Dim table = TryCast(Source.List, DataView)?.Table
            If table Is Nothing OrElse (Grid.CurrentRow IsNot Nothing AndAlso Not CheckRow(Grid.CurrentRow.Index)) Then Return
            Grid.EndEdit()
            busy = True
            Try
                Source.EndEdit()
                table.Rows.Add(table.NewRow())
                If Grid.Columns.Count > 0 Then Grid.CurrentCell = Grid.Rows(Grid.Rows.Count - 1).Cells(0)
            Finally
                busy = False
            End Try
        End Sub

        ''' <summary>Leaving the grid validates the current row and, if valid, commits it to the table.</summary>
        Private Sub GridLeaving(sender As Object, e As CancelEventArgs)
            If Grid.CurrentRow Is Nothing Then Return
            If Not CheckRow(Grid.CurrentRow.Index) Then
                e.Cancel = True
            Else
                Grid.EndEdit()
                Source.EndEdit()
            End If
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class GridColumn
        Public Property Name As String
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property ImageAlignment As StringAlignment
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        ''' <summary>
        ''' The summary item is only kept: this grid has no footer and computes no sum, while
        ''' DevExpress shows the summary in the view's footer when the footer is shown.
        ''' </summary>
        Public ReadOnly Property SummaryItem As New GridColumnSummaryItem

        ''' <summary>The column's header on screen and in exports: its caption, else its field name.</summary>
        Friend Function HeaderText() As String
            Return If(String.IsNullOrEmpty(Caption), FieldName, Caption)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class ValidateRowEventArgs
        Inherits EventArgs

        Public Sub New(row As Object)
            Me.Row = row
        End Sub

        Public ReadOnly Property Row As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String = ""
    End Class

    Public Delegate Sub ValidateRowEventHandler(sender As Object, e As ValidateRowEventArgs)

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Friend Initializing As Boolean
        Private grid As GridControl

        Public Property Name As String

        Public Property GridControl As GridControl
            Get
                Return grid
            End Get
            Set(value As GridControl)
                If grid Is value Then Return
                grid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            If grid IsNot Nothing Then grid.Bind()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property GroupFooter As New AppearanceObject
    End Class

    Public Class GridOptionsBehavior
        Friend View As GridView
        Private edit As Boolean = True

        Public Property Editable As Boolean
            Get
                Return edit
            End Get
            Set(value As Boolean)
                edit = value
                View.Sync()
            End Set
        End Property
    End Class

    Public Class GridOptionsView
        Friend View As GridView
        Private auto As Boolean = True

        ''' <summary>
        ''' This option is only kept: no group panel is shown and rows cannot be grouped here, while
        ''' DevExpress shows the group panel above the column headers when it is True.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True

        Public Property ColumnAutoWidth As Boolean
            Get
                Return auto
            End Get
            Set(value As Boolean)
                auto = value
                View.Sync()
            End Set
        End Property
    End Class

    Public Class GridOptionsPrint
        Public Property ExpandAllDetails As Boolean
        Public Property PrintFooter As Boolean = True
        Public Property PrintGroupFooter As Boolean = True
        Public Property UsePrintStyles As Boolean
    End Class

    Public Class GridView
        Inherits BaseView

        Public Sub New()
            OptionsBehavior.View = Me
            OptionsView.View = Me
        End Sub

        Public ReadOnly Property Columns As New OwnedCollection(Of GridColumn)
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property AppearancePrint As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsView As New GridOptionsView
        ''' <summary>
        ''' Print appearances and print options are only kept, and nothing here prints or reads
        ''' them, while DevExpress applies them when the view is printed.
        ''' </summary>
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public Event ValidateRow As ValidateRowEventHandler

        Friend Sub RaiseValidateRow(e As ValidateRowEventArgs)
            RaiseEvent ValidateRow(Me, e)
        End Sub

        Friend Function ShownColumns() As List(Of GridColumn)
            ' Visible and VisibleIndex do not affect each other here: a column whose Visible is
            ' False stays hidden whatever its VisibleIndex, and a visible column with VisibleIndex
            ' -1 goes after the rest; in DevExpress, setting one updates the other.
            Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ''' <summary>Applies the options and appearance to the DataGridView, with rows tall enough for Thai (a taller fallback font).</summary>
        Friend Sub Sync()
            If GridControl Is Nothing Then Return
            Dim g = GridControl.Grid
            g.ReadOnly = Not OptionsBehavior.Editable
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            g.PerformLayout()
            g.DefaultCellStyle.Font = Appearance.Row.FontOr(g.Font)
            g.RowTemplate.Height = Math.Max(g.RowTemplate.Height, TextRenderer.MeasureText("Ag" & ChrW(&HE01), g.DefaultCellStyle.Font).Height + 6)
            g.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.FontOr(g.Font)
        End Sub

        Public Sub BestFitColumns()
            If GridControl IsNot Nothing Then GridControl.Grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
        End Sub

        ''' <summary>Writes the shown columns (captions as header row) and rows as a BIFF8 .xls workbook.</summary>
        Public Sub ExportToXls(filePath As String, useDisplayFormat As Boolean)
            Dim cols = ShownColumns()
            Dim book As New NPOI.HSSF.UserModel.HSSFWorkbook()
            Dim sheet = book.CreateSheet("Sheet1")
            Dim styles As New Dictionary(Of String, NPOI.SS.UserModel.ICellStyle)
            Dim head = sheet.CreateRow(0)
            For i = 0 To cols.Count - 1
                head.CreateCell(i).SetCellValue(cols(i).HeaderText())
            Next
            Dim n = 1
            If GridControl IsNot Nothing Then
                For Each drv In GridControl.Source.List.OfType(Of DataRowView)()
                    If drv.IsNew Then Continue For
                    Dim row = sheet.CreateRow(n)
                    n += 1
                    For i = 0 To cols.Count - 1
                        If Not drv.Row.Table.Columns.Contains(cols(i).FieldName) Then Continue For
                        Dim value = drv(cols(i).FieldName)
                        If IsDBNull(value) OrElse value Is Nothing Then Continue For
                        Dim cell = row.CreateCell(i)
                        Dim code = Type.GetTypeCode(value.GetType())
                        If code >= TypeCode.SByte AndAlso code <= TypeCode.Decimal Then
                            cell.SetCellValue(Convert.ToDouble(value))
                            Dim fmt = cols(i).DisplayFormat.FormatString
                            If useDisplayFormat AndAlso cols(i).DisplayFormat.FormatType = FormatType.Numeric AndAlso fmt <> "" Then
                                If Not styles.ContainsKey(fmt) Then
                                    styles(fmt) = book.CreateCellStyle()
                                    styles(fmt).DataFormat = book.CreateDataFormat().GetFormat(fmt)
                                End If
                                cell.CellStyle = styles(fmt)
                            End If
                        Else
                            cell.SetCellValue(value.ToString())
                        End If
                    Next
                Next
            End If
            Using stream As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                book.Write(stream)
            End Using
        End Sub
    End Class

End Namespace
