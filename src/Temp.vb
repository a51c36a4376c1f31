' Declares the Temp class in the LandeVel namespace with no members.
Namespace LandeVel
Public Class Temp

End Class
End Namespace
