' Stand-in for the outside report viewer library Microsoft.Reporting.WinForms (its LocalReport and the
' report's data sources and parameters). It renders no RDLC: it reads the layout's declared parameters
' and data sets, refuses what the layout does not declare, and keeps the values for the viewer to show.
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportDataSourceCollection
        Inherits Collection(Of ReportDataSource)
    End Class

    ''' <summary>
    ''' A parameter the layout declares, with the values set so far (none until SetParameters).
    ''' </summary>
    Public Class ReportParameterInfo
        Public Property Name As String
        Public Property Values As New List(Of String)
    End Class

    Public Class LocalReport

        Private _resource As String
        Private _assembly As Assembly
        Private _layout As XDocument
        Private ReadOnly _values As New Dictionary(Of String, List(Of String))

        Public ReadOnly Property DataSources As New ReportDataSourceCollection

        ''' <summary>
        ''' The layout's manifest resource name, read from the assembly that sets it.
        ''' </summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return _resource
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(value As String)
                _assembly = Assembly.GetCallingAssembly()
                If value <> _resource Then
                    _layout = Nothing
                    _values.Clear()
                End If
                _resource = value
            End Set
        End Property

        Private Function Layout() As XDocument
            If _layout Is Nothing Then
                If String.IsNullOrEmpty(_resource) Then Throw New InvalidOperationException("No layout is named (ReportEmbeddedResource is empty).")
                Using s = _assembly.GetManifestResourceStream(_resource)
                    If s Is Nothing Then Throw New InvalidOperationException("The report definition '" & _resource & "' is not an embedded resource of " & _assembly.GetName().Name & ".")
                    _layout = XDocument.Load(s)
                End Using
            End If
            Return _layout
        End Function

        Private Function Declared(kind As String) As List(Of XElement)
            Return Layout().Descendants().Where(Function(e) e.Name.LocalName = kind AndAlso e.Attribute("Name") IsNot Nothing).ToList()
        End Function

        Public Function GetDataSourceNames() As IList(Of String)
            Return Declared("DataSet").Select(Function(e) e.Attribute("Name").Value).ToList()
        End Function

        ''' <summary>
        ''' The fields a data set of the layout declares (the property names read from each row).
        ''' </summary>
        Public Function GetFieldNames(dataSetName As String) As IList(Of String)
            Return Declared("DataSet").First(Function(e) e.Attribute("Name").Value = dataSetName).Descendants().
                Where(Function(e) e.Name.LocalName = "DataField").Select(Function(e) e.Value).ToList()
        End Function

        Public Function GetParameters() As IList(Of ReportParameterInfo)
            Return Declared("ReportParameter").Select(Function(e) New ReportParameterInfo With {.Name = e.Attribute("Name").Value,
                .Values = If(_values.ContainsKey(e.Attribute("Name").Value), _values(e.Attribute("Name").Value), New List(Of String))}).ToList()
        End Function

        ''' <summary>
        ''' Sets the values; a name the layout does not declare is refused and nothing is set.
        ''' </summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim names = GetParameters().Select(Function(p) p.Name).ToList()
            For Each p In parameters
                If Not names.Contains(p.Name) Then Throw New ArgumentException("The layout declares no parameter '" & p.Name & "'.")
            Next
            For Each p In parameters
                _values(p.Name) = New List(Of String)(p.Values)
            Next
        End Sub

        ''' <summary>
        ''' Checks the data sources against the layout: each declared data set needs one, and a data
        ''' source the layout does not declare is refused.
        ''' </summary>
        Public Sub Refresh()
            Dim names = GetDataSourceNames()
            For Each ds In DataSources
                If Not names.Contains(ds.Name) Then Throw New InvalidOperationException("The data source '" & ds.Name & "' is not a data set of this report.")
            Next
            For Each n In names
                If Not DataSources.Any(Function(ds) ds.Name = n) Then Throw New InvalidOperationException("No data source is given for the layout's data set '" & n & "'.")
            Next
        End Sub

        Friend ReadOnly Property HasDefinition As Boolean
            Get
                Return Not String.IsNullOrEmpty(_resource)
            End Get
        End Property

    End Class

End Namespace
