' The example: a caller's report and job.
''' <summary>
''' A caller's report; the file stands in for an export.
''' </summary>
Public Class ExampleReport
    Implements R_ICrystalClass
    ''' <summary>
    ''' Main never sets this property, so it keeps its enum default, and the test expects that
    ''' default to print as Pdf.
    ''' </summary>
    Property R_CrystalOutput As R_eReportOutput Implements R_ICrystalClass.R_CrystalOutput
    Property R_CrystalFileName As String Implements R_ICrystalClass.R_CrystalFileName
    Property R_ReportTemplateFilePath As String Implements R_ICrystalClass.R_ReportTemplateFilePath
    Event R_GetData(ByRef poData As Object) Implements R_ICrystalClass.R_GetData
    Event R_GetSubReportData As R_ICrystalClass.R_GetSubReportDataEventHandler Implements R_ICrystalClass.R_GetSubReportData
    Event R_Prepare As R_ICrystalClass.R_PrepareEventHandler Implements R_ICrystalClass.R_Prepare
    Event R_InstantiateReport(ByRef pcTargetReportName As String) Implements R_ICrystalClass.R_InstantiateReport
    Event R_SetLanguageData(ByRef poLanguageData As Object) Implements R_ICrystalClass.R_SetLanguageData
    Event R_SetSubReportLanguageData As R_ICrystalClass.R_SetSubReportLanguageDataEventHandler Implements R_ICrystalClass.R_SetSubReportLanguageData

    Sub GetReport() Implements R_ICrystalClass.GetReport
        Dim loData As Object
        ' The value reaches loData only through a handler that sets the ByRef argument; with no
        ' handler attached, loData stays Nothing and prints as an empty string.
        RaiseEvent R_GetData(loData)
        ' The output is "template output: data", so Sales.rpt with the default output and
        ' "2026-12" gives "Sales.rpt Pdf: 2026-12", replacing any existing contents of
        ' R_CrystalFileName.
        IO.File.WriteAllText(R_CrystalFileName, $"{R_ReportTemplateFilePath} {R_CrystalOutput}: {loData}")
    End Sub
End Class

''' <summary>
''' A caller's job, run as a command.
''' </summary>
Public Class ExampleProcess
    Implements R_ICrystalProcess
    Property R_CrystalClass As R_ICrystalClass Implements R_ICrystalProcess.R_CrystalClass
    Property R_ReportParameter As Object Implements R_ICrystalProcess.R_ReportParameter

    ''' <summary>
    ''' R_CrystalClass must be assigned before this runs, or the call fails on Nothing.
    ''' </summary>
    Sub Execute() Implements R_ICrystalCommand.Execute
        R_CrystalClass.GetReport()
    End Sub

    ''' <summary>
    ''' pcArgs needs at least three items (template path, output file and report parameter), or
    ''' indexing throws.
    ''' </summary>
    Shared Sub Main(pcArgs As String())
        Dim loReport As New ExampleReport With {.R_ReportTemplateFilePath = pcArgs(0), .R_CrystalFileName = pcArgs(1)}
        Dim loProcess As New ExampleProcess With {.R_CrystalClass = loReport, .R_ReportParameter = pcArgs(2)}
        ' The handler has to be attached before Execute, because GetReport gets its data only by
        ' raising R_GetData.
        AddHandler loReport.R_GetData, Sub(ByRef poData As Object) poData = loProcess.R_ReportParameter
        loProcess.Execute()
    End Sub
End Class
