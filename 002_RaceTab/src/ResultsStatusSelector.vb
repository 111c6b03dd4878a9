Namespace RaceTab
' PLACEHOLDER (phase 1 of the build): the owner of issue 5 writes this control for real.
Public Class ResultsStatusSelector
    Inherits UserControl
    Public Event SelectedIndexChanged(ByVal sender As ResultsStatusSelector, ByVal NewValue As Integer)
End Class
End Namespace
