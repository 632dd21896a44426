' Stand-in for the report engine: it reads a plain-text layout (the report's name, sections and
' parameters) from the program's embedded resources, keeps parameter values and the logon, and
' renders no report data.
Imports System.ComponentModel
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' A report: its layout is loaded on first use of ReportDefinition or DataDefinition. Layout
    ''' lines are "report NAME", "section NAME" and "parameter NAME"; others are ignored.
    ''' </summary>
    Public Class ReportDocument
        Inherits Component

        Private _name As String
        Private _report As ReportDefinition
        Private _data As DataDefinition
        Friend LogonServer, LogonDatabase As String

        ''' <summary>The embedded resource holding the layout; Nothing for an empty report.</summary>
        Friend Overridable Function LayoutResourceName() As String
            Return Nothing
        End Function

        Private Sub EnsureLoaded()
            If _report IsNot Nothing Then Return
            Dim report As New ReportDefinition, data As New DataDefinition
            Dim resource = LayoutResourceName()
            _name = Me.GetType().Name
            If resource IsNot Nothing Then
                Dim stream = Me.GetType().Assembly.GetManifestResourceStream(resource)
                If stream Is Nothing Then Throw New FileNotFoundException("Load report failed: no embedded layout " & resource, resource)
                Using reader As New StreamReader(stream)
                    Do
                        Dim line = reader.ReadLine()
                        If line Is Nothing Then Exit Do
                        Dim parts = line.Trim().Split(New Char() {" "c, ControlChars.Tab}, 2, StringSplitOptions.RemoveEmptyEntries)
                        If parts.Length < 2 Then Continue Do
                        Select Case parts(0).ToLowerInvariant()
                            Case "report" : _name = parts(1).Trim()
                            Case "section" : report.Sections.Add(New Section(parts(1).Trim()))
                            Case "parameter" : data.ParameterFields.Add(New ParameterFieldDefinition(parts(1).Trim()))
                        End Select
                    Loop
                End Using
            End If
            _data = data
            _report = report
        End Sub

        ''' <summary>The report's name from its layout (its class name if the layout gives none).</summary>
        Public ReadOnly Property Name() As String
            Get
                EnsureLoaded()
                Return _name
            End Get
        End Property

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                EnsureLoaded()
                Return _report
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                EnsureLoaded()
                Return _data
            End Get
        End Property

        ''' <summary>Sets the value of the parameter of that name (case ignored).</summary>
        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            For Each field In DataDefinition.ParameterFields
                If String.Equals(field.Name, name, StringComparison.OrdinalIgnoreCase) Then
                    field.SetValue(value)
                    Return
                End If
            Next
            Throw New ArgumentException("The report " & Me.Name & " has no parameter " & name & ".", "name")
        End Sub

        ''' <summary>Keeps the server and database only, as nothing connects.</summary>
        Public Sub SetDatabaseLogon(ByVal user As String, ByVal password As String, ByVal server As String, ByVal database As String)
            LogonServer = server
            LogonDatabase = database
        End Sub
    End Class

    ''' <summary>A report class compiled into the program, with its layout as an embedded resource.</summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
        Public Overridable Property FullResourceName() As String
        Public Overridable Property NewGenerator() As Boolean

        ''' <summary>FullResourceName with NewGenerator, else the class's namespace and ResourceName.</summary>
        Friend Overrides Function LayoutResourceName() As String
            If NewGenerator Then Return FullResourceName
            Dim ns = Me.GetType().Namespace
            Return If(String.IsNullOrEmpty(ns), ResourceName, ns & "." & ResourceName)
        End Function
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections() As New List(Of Section)
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields() As New List(Of ParameterFieldDefinition)
    End Class

    Public Class Section
        Public ReadOnly Property Name() As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class ParameterFieldDefinition
        Implements IParameterField

        Private _value As Object

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name() As String Implements IParameterField.Name

        Public ReadOnly Property HasCurrentValue() As Boolean

        Public ReadOnly Property CurrentValue() As Object
            Get
                Return _value
            End Get
        End Property

        Friend Sub SetValue(ByVal value As Object)
            _value = value
            _HasCurrentValue = True
        End Sub
    End Class

End Namespace
