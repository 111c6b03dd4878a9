Namespace RaceTab
' PLACEHOLDER (phase 1 of the build): the owner of issue 5 writes this class for real.
Public Class KeyboardHook
End Class
End Namespace
