' Stand-in for LocalReport, ReportDataSource and ReportParameter of the WinForms report viewer
' (Microsoft.ReportViewer.WinForms). LocalReport reads the report definition (.rdlc) embedded in the
' program under the name given in ReportEmbeddedResource, and refuses parameters and data sources the
' definition does not declare. It does not lay out pages: ReportViewer shows the values and rows.
Imports System.Collections.ObjectModel
Imports System.Data
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml.Linq

Namespace Global.Microsoft.Reporting.WinForms

    Public NotInheritable Class ReportParameter
        Friend ReadOnly Name As String
        Friend ReadOnly Value As String

        Public Sub New(name As String, value As String, visible As Boolean)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public NotInheritable Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Sub New(name As String, value As DataTable)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public NotInheritable Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    Public NotInheritable Class LocalReport
        Private _resource As String
        Private _program As Assembly
        Private _definition As XElement
        Private ReadOnly _datasources As New ReportDataSourceCollection()
        ' Parameter values set so far, by name.
        Friend ReadOnly Values As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Public Property ReportEmbeddedResource As String
            Get
                Return _resource
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(value As String)
                _resource = value
                _program = Assembly.GetCallingAssembly()
                _definition = Nothing
                Values.Clear()
            End Set
        End Property

        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return _datasources
            End Get
        End Property

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim declared = ParameterNames()
            For Each p In parameters
                If Not declared.Contains(p.Name, StringComparer.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name &
                                                "' that is not defined in this report.")
                End If
            Next
            For Each p In parameters
                Values(p.Name) = p.Value
            Next
        End Sub

        ' Processes the report: every data source must be a data set of the definition, and every
        ' data set must have its data source.
        Public Sub Refresh()
            Dim declared = DataSetNames()
            For Each ds In _datasources
                If Not declared.Contains(ds.Name, StringComparer.OrdinalIgnoreCase) Then
                    Throw New ArgumentException("The data source '" & ds.Name &
                                                "' is not a data set of the report definition '" & _resource & "'.")
                End If
            Next
            For Each name In declared
                If Not _datasources.Any(Function(ds) String.Equals(ds.Name, name, StringComparison.OrdinalIgnoreCase)) Then
                    Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & name & "'.")
                End If
            Next
        End Sub

        ' The definition is looked up in the program that named it, then in the entry assembly, then
        ' in every assembly loaded (a test loads the program as a library).
        Private Function Definition() As XElement
            If _definition IsNot Nothing Then Return _definition
            If String.IsNullOrEmpty(_resource) Then
                Throw New InvalidOperationException("The report definition for the report has not been specified.")
            End If
            Dim places As New List(Of Assembly) From {_program, Assembly.GetEntryAssembly()}
            places.AddRange(AppDomain.CurrentDomain.GetAssemblies())
            For Each a In places
                If a Is Nothing OrElse a.IsDynamic Then Continue For
                Using s = a.GetManifestResourceStream(_resource)
                    If s IsNot Nothing Then
                        _definition = XDocument.Load(s).Root
                        Return _definition
                    End If
                End Using
            Next
            Throw New InvalidOperationException("The report definition '" & _resource & "' is not embedded in the program.")
        End Function

        Private Function Declared(kind As String) As IEnumerable(Of XElement)
            Return Definition().Descendants().Where(Function(e) e.Name.LocalName = kind)
        End Function

        Friend Function ParameterNames() As List(Of String)
            Return Declared("ReportParameter").Select(Function(e) CStr(e.Attribute("Name"))).ToList()
        End Function

        Friend Function DataSetNames() As List(Of String)
            Return Declared("DataSet").Select(Function(e) CStr(e.Attribute("Name"))).ToList()
        End Function

        ' The fields of a data set in the definition's order: (field name, column of the data table).
        Friend Function Fields(dataset As String) As List(Of KeyValuePair(Of String, String))
            Dim ds = Declared("DataSet").First(Function(e) String.Equals(CStr(e.Attribute("Name")), dataset, StringComparison.OrdinalIgnoreCase))
            Return ds.Descendants().Where(Function(e) e.Name.LocalName = "Field").
                Select(Function(f) New KeyValuePair(Of String, String)(CStr(f.Attribute("Name")),
                    If(f.Elements().FirstOrDefault(Function(e) e.Name.LocalName = "DataField")?.Value, CStr(f.Attribute("Name"))))).ToList()
        End Function

        Friend Function Source(dataset As String) As ReportDataSource
            Return _datasources.First(Function(ds) String.Equals(ds.Name, dataset, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

End Namespace
