' Stand-in for the report viewer control: it asks for the missing parameter values, then shows the
' report's name, logon, parameters and sections as plain text. It renders no report data.
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly box As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9.0F)}
        Private _source As Object
        Private _pending As Boolean

        Public Sub New()
            Controls.Add(box)
        End Sub

        ''' <summary>The report to show (a ReportDocument); shown at once if the control exists.</summary>
        Public Property ReportSource() As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                _pending = True
                If IsHandleCreated Then ShowReport()
            End Set
        End Property

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            If _pending Then BeginInvoke(New MethodInvoker(AddressOf ShowReport))
        End Sub

        Private Sub ShowReport()
            If Not _pending Then Return
            _pending = False
            Dim report = TryCast(_source, ReportDocument)
            ' In this stub, a report file path given as a string leaves the box empty, while the
            ' library's viewer accepts such a path as ReportSource and opens that file.
            If report Is Nothing Then
                box.Text = ""
                Return
            End If
            Dim missing As New List(Of CrystalDecisions.Shared.IParameterField)
            For Each field In report.DataDefinition.ParameterFields
                If Not field.HasCurrentValue Then missing.Add(field)
            Next
            If missing.Count > 0 AndAlso Not AskValues(report, missing) Then
                box.Text = "Report: " & report.Name & vbCrLf & "Not shown: the parameter values were not given."
                Return
            End If
            Dim text As New System.Text.StringBuilder
            text.AppendLine("Report: " & report.Name)
            text.AppendLine("Server: " & report.LogonServer)
            text.AppendLine("Database: " & report.LogonDatabase)
            text.AppendLine("Parameters:")
            For Each field In report.DataDefinition.ParameterFields
                text.AppendLine("  " & field.Name & " = " & Convert.ToString(field.CurrentValue))
            Next
            text.AppendLine("Sections:")
            For Each section In report.ReportDefinition.Sections
                text.AppendLine("  " & section.Name)
            Next
            text.AppendLine("(Stand-in viewer: no report data is rendered.)")
            box.Text = text.ToString()
            box.Select(0, 0)
        End Sub

        ''' <summary>One modal dialog with a labelled TextBox (named after it) per missing parameter.</summary>
        Private Function AskValues(ByVal report As ReportDocument, ByVal missing As List(Of CrystalDecisions.Shared.IParameterField)) As Boolean
            Using dialog As New Form With {.Text = "Enter Parameter Values", .FormBorderStyle = FormBorderStyle.FixedDialog,
                    .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False}
                Dim table As New TableLayoutPanel With {.ColumnCount = 2, .AutoSize = True, .Padding = New Padding(8)}
                Dim fields As New List(Of TextBox)
                For Each field In missing
                    table.Controls.Add(New Label With {.Text = field.Name, .AutoSize = True, .Anchor = AnchorStyles.Left})
                    Dim input As New TextBox With {.Name = field.Name, .Width = 200}
                    table.Controls.Add(input)
                    fields.Add(input)
                Next
                Dim ok As New Button With {.Name = "OK", .Text = "OK", .DialogResult = DialogResult.OK}
                Dim cancel As New Button With {.Name = "Cancel", .Text = "Cancel", .DialogResult = DialogResult.Cancel}
                Dim buttons As New FlowLayoutPanel With {.AutoSize = True, .Anchor = AnchorStyles.Right}
                buttons.Controls.AddRange(New Control() {ok, cancel})
                table.Controls.Add(buttons)
                table.SetColumnSpan(buttons, 2)
                dialog.Controls.Add(table)
                dialog.AcceptButton = ok
                dialog.CancelButton = cancel
                dialog.ClientSize = table.PreferredSize
                If dialog.ShowDialog() <> DialogResult.OK Then Return False
                For i = 0 To missing.Count - 1
                    ' Each typed value is set as a string, whatever the parameter's type, whereas
                    ' the library's own prompt hands over values of the parameter's type.
                    report.SetParameterValue(missing(i).Name, fields(i).Text)
                Next
                Return True
            End Using
        End Function
    End Class

End Namespace
