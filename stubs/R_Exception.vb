' Stand-in for the R_Common library's R_Exception.
Namespace Global.R_Common
    ''' <summary>
    ''' Errors for R_Prepare.
    ''' </summary>
    Public Class R_Exception
        Inherits Exception
    End Class
End Namespace
