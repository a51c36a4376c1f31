' Declares Form2 in the LandeVel namespace with no members of its own.
Namespace LandeVel
Class Form2

End Class
End Namespace
