' Stand-in for the report renderer Microsoft.Reporting.WinForms (ReportViewer), which no registry
' here serves. It is not rebuilt: it reads no .rdlc layout. It only shows, on screen, the rows of
' the data sources it is given and the report parameters, with the members ListadosFenneRel calls.
Namespace Microsoft.Reporting.WinForms

    Public Class ReportParameter
        Public Property Name As String
        Public Property Values As New List(Of String)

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

    Public Class LocalReport
        Public Property ReportEmbeddedResource As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public ReadOnly Property Parameters As New List(Of ReportParameter)

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                Me.Parameters.RemoveAll(Function(x) x.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub
    End Class

    Public Class ServerReport
        Public Property BearerToken As String
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Public ReadOnly Property ServerReport As New ServerReport
        Public ReadOnly Grid As New DataGridView
        Public ReadOnly ParameterList As New ListBox

        Public Sub New()
            ParameterList.Dock = DockStyle.Top
            ParameterList.Height = 120
            Grid.Dock = DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Controls.Add(Grid)
            Controls.Add(ParameterList)
        End Sub

        Public Sub Reset()
            _LocalReport = New LocalReport
        End Sub

        Public Sub RefreshReport()
            ParameterList.Items.Clear()
            If LocalReport.ReportEmbeddedResource IsNot Nothing Then ParameterList.Items.Add(LocalReport.ReportEmbeddedResource)
            For Each p In LocalReport.Parameters
                ParameterList.Items.Add(p.Name & ": " & String.Join(", ", p.Values.ToArray()))
            Next
            Grid.DataSource = If(LocalReport.DataSources.Count > 0, LocalReport.DataSources(0).Value, Nothing)
        End Sub
    End Class

End Namespace
