' Stand-in for Microsoft.Reporting.WinForms (the ReportViewer control), which no package registry serves.
' It renders nothing: it shows the rows of the report's first data source in a grid, under the fields
' that the report definition (.rdlc, an embedded resource of the calling assembly) names.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Xml

Namespace Microsoft.Reporting.WinForms

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits System.Collections.ObjectModel.Collection(Of ReportDataSource)
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New ReportDataSourceCollection
        Public Property ReportEmbeddedResource As String

        ''' <summary>The DataField of each Field of the report definition, in order.</summary>
        Public Function GetFieldNames() As List(Of String)
            Dim names As New List(Of String)
            ' If no loaded assembly holds the named resource, the result is no fields and a blank
            ' grid with no error, whereas the real LocalReport reports that the report definition
            ' is missing.
            If String.IsNullOrEmpty(ReportEmbeddedResource) Then Return names
            For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                If asm.IsDynamic Then Continue For
                Dim s As IO.Stream = Nothing
                Try
                    s = asm.GetManifestResourceStream(ReportEmbeddedResource)
                Catch ex As NotSupportedException
                End Try
                If s Is Nothing Then Continue For
                Using s
                    Dim doc As New XmlDocument
                    doc.Load(s)
                    For Each n As XmlNode In doc.GetElementsByTagName("DataField")
                        names.Add(n.InnerText)
                    Next
                End Using
                Exit For
            Next
            Return names
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True,
            .AllowUserToAddRows = False, .AutoGenerateColumns = False}

        Public Sub New()
            Controls.Add(grid)
        End Sub

        ''' <summary>The rows shown by the last RefreshReport.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property ShownRows As DataTable
            Get
                Return TryCast(grid.DataSource, DataTable)
            End Get
        End Property

        Public Sub RefreshReport()
            Dim table As New DataTable("Report")
            Dim fields As List(Of String) = LocalReport.GetFieldNames()
            For Each f As String In fields
                If Not table.Columns.Contains(f) Then table.Columns.Add(f, GetType(Object))
            Next
            If LocalReport.DataSources.Count > 0 Then
                Dim list As IList = Nothing
                ' The data source's Name is never matched against the report's datasets, unlike
                ' the real LocalReport, which reports a dataset that has no source with that name.
                Dim value As Object = LocalReport.DataSources(0).Value
                If TypeOf value Is IListSource Then
                    list = DirectCast(value, IListSource).GetList()
                ElseIf TypeOf value Is IList Then
                    list = DirectCast(value, IList)
                End If
                If list IsNot Nothing Then
                    For Each item As Object In list
                        Dim row As DataRow = table.NewRow()
                        Dim props As PropertyDescriptorCollection = TypeDescriptor.GetProperties(item)
                        For Each f As String In fields
                            Dim p As PropertyDescriptor = props.Find(f, True)
                            If p IsNot Nothing Then row(f) = If(p.GetValue(item), DBNull.Value)
                        Next
                        table.Rows.Add(row)
                    Next
                End If
            End If
            grid.Columns.Clear()
            For Each c As DataColumn In table.Columns
                grid.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = c.ColumnName, .HeaderText = c.ColumnName, .Name = c.ColumnName})
            Next
            grid.DataSource = table
        End Sub
    End Class
End Namespace
