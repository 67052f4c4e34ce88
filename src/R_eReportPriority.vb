''' <summary>
''' Report priorities: Urgent has the larger value, 2, and Normal is 1.
''' </summary>
Public Enum R_eReportPriority
    Urgent = 2
    Normal = 1
End Enum
