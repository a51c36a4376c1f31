Namespace LandeVel
''' <summary>
''' Help window: a read-only guide to configuring buttons; all its controls come from the designer partial.
''' </summary>
Class MitadorGuide

End Class
End Namespace
