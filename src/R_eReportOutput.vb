''' <summary>
''' Report output formats: Pdf is 0, and Rpt implicitly takes the value 1.
''' </summary>
Public Enum R_eReportOutput
    Pdf = 0
    Rpt
End Enum
