' Public module fields act as shared mutable state for the whole project.
Imports PelbeTia
Namespace Global.A
Module GlobalVariables
    Public GlobalString1 As String
    Public GlobalString2 As String

    ''' <summary>
    ''' These have no As clause, so they are typed Object.
    ''' </summary>
    Public GlobalObject1
    Public GlobalObject2
    Public GlobalObject3
End Module
End Namespace
