' Contract for a Crystal report producer: properties for output format and file paths, events
' whose ByRef arguments let handlers hand back report data, language data and a target name, and a
' GetReport method.
Imports R_Common

Public Interface R_ICrystalClass
    Property R_CrystalOutput As R_eReportOutput
    Property R_CrystalFileName As String
    Property R_ReportTemplateFilePath As String

    Event R_GetData(ByRef poData As Object)
    Event R_GetSubReportData(ByRef poData As Object, pcSubReportName As String)
    ''' <summary>
    ''' Because plCancel is ByRef, a handler can set it to True and the raiser can read that value
    ''' after the event returns.
    ''' </summary>
    Event R_Prepare(ByRef plCancel As Boolean, poErrorList As R_Exception)
    Event R_InstantiateReport(ByRef pcTargetReportName As String)
    Event R_SetLanguageData(ByRef poLanguageData As Object)
    Event R_SetSubReportLanguageData(ByRef poSubLanguageData As Object, pcSubReportName As String)

    Sub GetReport()
End Interface
