''' <summary>
''' Base of the report windows (PRR30D, PRR32, PRR37, ...): one labelled field per parameter of the
''' report's layout, in layout order, and a button that opens a new report in a ReportViewerForm
''' with the typed values keyed by parameter name. The window is titled with its report code.
''' </summary>
Public Class ReportParameterForm
    Inherits System.Windows.Forms.Form

    Private ReadOnly _code As String
    Private ReadOnly _newReport As Func(Of CrystalDecisions.CrystalReports.Engine.ReportDocument)
    Friend WithEvents BtnView As Button

    ''' <summary>The field of each parameter, by parameter name.</summary>
    Friend ReadOnly Fields As New Dictionary(Of String, TextBox)

    ''' <summary>newReport builds a new report object; its layout gives the fields.</summary>
    Protected Sub New(ByVal code As String, ByVal newReport As Func(Of CrystalDecisions.CrystalReports.Engine.ReportDocument))
        _code = code
        _newReport = newReport
        Me.Text = code
        Me.Name = code
        Dim table As New TableLayoutPanel With {.ColumnCount = 2, .AutoSize = True, .Padding = New Padding(8)}
        For Each field In newReport().DataDefinition.ParameterFields
            Dim input As New TextBox With {.Name = field.Name, .Width = 200}
            table.Controls.Add(New Label With {.Text = field.Name, .AutoSize = True, .Anchor = AnchorStyles.Left})
            table.Controls.Add(input)
            Fields.Add(field.Name, input)
        Next
        BtnView = New Button With {.Name = "BtnView", .Text = "View Report", .AutoSize = True, .Anchor = AnchorStyles.Right}
        table.Controls.Add(BtnView)
        table.SetColumnSpan(BtnView, 2)
        Me.Controls.Add(table)
        Me.AcceptButton = BtnView
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.ClientSize = New Size(Math.Max(300, table.PreferredSize.Width), table.PreferredSize.Height)
    End Sub

    Private Sub BtnView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnView.Click
        Dim values As New Hashtable
        For Each field In Fields
            values(field.Key) = field.Value.Text
        Next
        Dim f As New ReportViewerForm(_code, _newReport(), values, Me.Text)
        f.Show()
    End Sub

End Class
