''' <summary>
''' Adds to Execute an R_ICrystalClass object and an untyped Object parameter.
''' </summary>
Public Interface R_ICrystalProcess
    Inherits R_ICrystalCommand

    Property R_CrystalClass As R_ICrystalClass
    Property R_ReportParameter As Object

End Interface
