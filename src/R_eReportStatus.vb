''' <summary>
''' Report job states from 0 to 3, with Fail set apart at 9.
''' </summary>
Public Enum R_eReportStatus
    Created = 0
    Queue = 1
    Running = 2
    Success = 3
    Fail = 9
End Enum
