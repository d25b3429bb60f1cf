' Declares the OpRecord class in Op.Sub.Control with no members.
Namespace Op.Sub.Control
Public Class OpRecord
End Class
End Namespace
