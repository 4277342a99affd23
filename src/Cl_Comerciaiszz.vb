''' <summary>
''' Declares no members, so instances carry no state or behaviour.
''' </summary>
Public Class Cl_Comerciaiszz

End Class
