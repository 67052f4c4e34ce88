''' <summary>
''' Contract with one method, Execute, taking no arguments and returning nothing.
''' </summary>
Public Interface R_ICrystalCommand
    Sub Execute()
End Interface
