' A plain stand-in for Microsoft.Reporting.WinForms (not the real product, and no renderer):
' the viewer loads the embedded .rdlc, refuses parameters and data sources the report does not
' declare, and shows the parameters (name: value) and the rows of its data sets in plain controls.
Imports System.Collections.ObjectModel
Imports System.Reflection

Namespace Microsoft.Reporting.WinForms

    ''' <summary>
    ''' RefreshReport here only lays out labels and grids, at once and on the calling thread. The
    ''' real viewer renders the report's layout with its toolbar and processes it in the background.
    ''' </summary>
    Public Class ReportViewer
        Inherits UserControl

        Private ReadOnly _localReport As New LocalReport()
        Private ReadOnly _serverReport As New ServerReport()

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        Public ReadOnly Property ServerReport As ServerReport
            Get
                Return _serverReport
            End Get
        End Property

        ' Shows the report: a label per declared parameter, then a read-only grid per data set.
        Public Sub RefreshReport()
            Dim def As ReportDefinition = _localReport.Definition()
            For Each ds As ReportDataSource In _localReport.DataSources
                If Not def.DataSets.ContainsKey(ds.Name) Then
                    Throw New InvalidOperationException("El informe no declara el conjunto de datos '" & ds.Name & "'.")
                End If
            Next

            SuspendLayout()
            For Each old As Control In Controls.Cast(Of Control)().ToList()
                old.Dispose()
            Next
            For Each name As String In def.DataSets.Keys
                Dim ds As ReportDataSource = _localReport.DataSources.FirstOrDefault(Function(x) x.Name = name)
                If ds Is Nothing Then
                    Controls.Add(New Label With {.Name = name, .Dock = DockStyle.Top, .AutoSize = True,
                                                 .Text = "No se ha proporcionado una fuente de datos para '" & name & "'."})
                Else
                    Controls.Add(MakeGrid(name, def.DataSets(name), ds.Value))
                End If
            Next
            Dim header As New FlowLayoutPanel With {.Name = "Parametros", .Dock = DockStyle.Top, .AutoSize = True,
                                                    .FlowDirection = FlowDirection.TopDown, .WrapContents = False}
            For Each p As String In def.Parameters
                Dim value As String = Nothing
                _localReport.Values.TryGetValue(p, value)
                header.Controls.Add(New Label With {.Name = p, .AutoSize = True, .Text = p & ": " & value})
            Next
            Controls.Add(header)
            ResumeLayout()
        End Sub

        ' The declared fields are the columns; a field the table lacks shows #Error.
        Private Function MakeGrid(name As String, fields As List(Of KeyValuePair(Of String, String)), table As DataTable) As DataGridView
            Dim grid As New DataGridView With {.Name = name, .Dock = DockStyle.Fill, .ReadOnly = True,
                                               .AllowUserToAddRows = False, .AllowUserToDeleteRows = False}
            For Each f In fields
                grid.Columns.Add(f.Key, f.Key)
            Next
            If table Is Nothing Then Return grid
            For Each row As DataRow In table.Rows
                Dim values As New List(Of Object)
                For Each f In fields
                    values.Add(If(table.Columns.Contains(f.Value), row(f.Value), "#Error"))
                Next
                grid.Rows.Add(values.ToArray())
            Next
            Return grid
        End Function
    End Class

    Public Class LocalReport
        Private _definition As ReportDefinition
        Private _resource As String
        Friend ReadOnly Values As New Dictionary(Of String, String)

        Public Property ReportEmbeddedResource As String
            Get
                Return _resource
            End Get
            Set(value As String)
                _resource = value
                _definition = Nothing
                Values.Clear()
            End Set
        End Property

        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        Public Sub SetParameters(parameter As ReportParameter)
            Dim def As ReportDefinition = Definition()
            If Not def.Parameters.Contains(parameter.Name) Then
                Throw New ArgumentException("El informe no declara el parámetro '" & parameter.Name & "'.")
            End If
            Values(parameter.Name) = parameter.Value
        End Sub

        Friend Function Definition() As ReportDefinition
            If _definition Is Nothing Then _definition = ReportDefinition.Load(_resource)
            Return _definition
        End Function
    End Class

    Public Class ServerReport
        ''' <summary>
        ''' This ServerReport keeps a token and never reaches a report server. The real class also
        ''' carries the server URL and report path and renders the report remotely.
        ''' </summary>
        Public Property BearerToken As String
    End Class

    Public Class ReportDataSource
        ''' <summary>
        ''' Name and Value are Friend fields fixed at construction here. The real ReportDataSource
        ''' exposes them as public settable properties and also takes data source objects other than
        ''' a DataTable.
        ''' </summary>
        Friend ReadOnly Name As String
        Friend ReadOnly Value As DataTable

        Public Sub New(name As String, dataSourceValue As DataTable)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportParameter
        ''' <summary>
        ''' One value is kept, in a Friend field. The real ReportParameter exposes Name publicly and
        ''' holds a Values collection, so it can carry a multi-value parameter.
        ''' </summary>
        Friend ReadOnly Name As String
        Friend ReadOnly Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    ' What the viewer reads of an .rdlc: parameter names and data sets with their fields
    ' (field name, data column).
    Friend Class ReportDefinition
        Public ReadOnly Parameters As New List(Of String)
        Public ReadOnly DataSets As New Dictionary(Of String, List(Of KeyValuePair(Of String, String)))

        Public Shared Function Load(resource As String) As ReportDefinition
            If String.IsNullOrEmpty(resource) Then Throw New InvalidOperationException("No se ha especificado la definición del informe.")
            Dim root As XElement = Nothing
            For Each asm As Assembly In Candidates()
                Dim found As String = Nothing
                Try
                    found = asm.GetManifestResourceNames().FirstOrDefault(Function(n) n = resource)
                Catch ex As NotSupportedException
                End Try
                If found IsNot Nothing Then
                    Using s As IO.Stream = asm.GetManifestResourceStream(found)
                        root = XDocument.Load(s).Root
                    End Using
                    Exit For
                End If
            Next
            If root Is Nothing Then Throw New InvalidOperationException("No se encontró la definición del informe '" & resource & "'.")

            Dim def As New ReportDefinition()
            For Each p In root.Descendants().Where(Function(e) e.Name.LocalName = "ReportParameter" AndAlso e.Parent.Name.LocalName = "ReportParameters")
                def.Parameters.Add(p.Attribute("Name").Value)
            Next
            For Each d In root.Descendants().Where(Function(e) e.Name.LocalName = "DataSet" AndAlso e.Parent.Name.LocalName = "DataSets")
                Dim fields As New List(Of KeyValuePair(Of String, String))
                For Each f In d.Descendants().Where(Function(e) e.Name.LocalName = "Field")
                    Dim column As XElement = f.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "DataField")
                    fields.Add(New KeyValuePair(Of String, String)(f.Attribute("Name").Value, If(column Is Nothing, f.Attribute("Name").Value, column.Value)))
                Next
                def.DataSets(d.Attribute("Name").Value) = fields
            Next
            Return def
        End Function

        Private Shared Function Candidates() As List(Of Assembly)
            Dim list As New List(Of Assembly)
            If Assembly.GetEntryAssembly() IsNot Nothing Then list.Add(Assembly.GetEntryAssembly())
            For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If Not list.Contains(asm) AndAlso Not asm.IsDynamic Then list.Add(asm)
            Next
            Return list
        End Function
    End Class

End Namespace
