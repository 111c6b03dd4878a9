Namespace RaceTab
''' <summary>
''' The stopwatch keeps one of these for its keys. The keys themselves reach the stopwatch through
''' its ProcessCmdKey while it has focus, so the stopwatch calls no member here.
''' </summary>
Public Class KeyboardHook
End Class
End Namespace
