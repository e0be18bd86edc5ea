' Stand-in for Microsoft's ReportViewer control (Microsoft.Reporting.WinForms), which is not
' served here: a plain renderer with only the members b11 uses. It reads the RDLC named by
' ReportPath and shows the report's parameters as labels above a read-only grid of the rows of
' its data set; like the real control it fails visibly on a missing file, a data set without a
' data source of its name, or a parameter that the report does not declare.

Namespace Microsoft.Reporting.WinForms

    Public Enum ProcessingMode
        Local
        Remote
    End Enum

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)
        Public Property ReportPath As String
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        ''' <summary>The report definition; a missing file throws.</summary>
        Friend Function Definition() As XDocument
            If Not File.Exists(ReportPath) Then Throw New FileNotFoundException("The report definition '" & ReportPath & "' has not been found.", ReportPath)
            Return XDocument.Load(ReportPath)
        End Function

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim declared = Definition().Descendants().Where(Function(x) x.Name.LocalName = "ReportParameter").Select(Function(x) x.Attribute("Name").Value).ToList()
            For Each p As ReportParameter In parameters
                If Not declared.Contains(p.Name) Then Throw New InvalidOperationException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                Me.Parameters.RemoveAll(Function(x) x.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub
    End Class

    Public Class ReportViewer
        Inherits UserControl
        Public Property ProcessingMode As ProcessingMode
        Public Property LocalReport As New LocalReport
        Private ReadOnly nhan As New Label With {.Dock = DockStyle.Top, .AutoSize = True}
        Private ReadOnly luoi As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

        Public Sub New()
            Controls.Add(luoi)
            Controls.Add(nhan)
        End Sub

        Public Sub Reset()
            LocalReport = New LocalReport
            nhan.Text = ""
            luoi.DataSource = Nothing
        End Sub

        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        ''' <summary>Shows the parameters and the rows of the report's data set, or what is wrong.</summary>
        Public Sub RefreshReport()
            luoi.DataSource = Nothing
            Try
                Dim rdl As XDocument = LocalReport.Definition()
                Dim ten As String = rdl.Descendants().First(Function(x) x.Name.LocalName = "DataSet").Attribute("Name").Value
                Dim nguon As ReportDataSource = LocalReport.DataSources.FirstOrDefault(Function(d) d.Name = ten)
                If nguon Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & ten & "'.")
                nhan.Text = String.Join(Environment.NewLine, LocalReport.Parameters.Select(Function(p) p.Name & ": " & p.Value))
                luoi.DataSource = nguon.Value
            Catch ex As Exception
                nhan.Text = ex.Message
            End Try
        End Sub
    End Class
End Namespace
