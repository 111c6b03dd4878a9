Namespace RaceTab
' PLACEHOLDER (phase 1 of the build): the owner of issue 3 writes this form for real.
Public Class frmIdentity
    Inherits Form
End Class
End Namespace
