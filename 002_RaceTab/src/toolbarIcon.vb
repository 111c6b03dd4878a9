' Wraps a single icon control and exposes its image and tooltip text as properties, with the
' tooltip held by ToolTip1 against that icon.
Namespace RaceTab
Public Class toolbarIcon
    Public Property ToolTip() As string
        Get
            Return ToolTip1.GetToolTip(icon)
        End Get
        Set(ByVal value As string)
            ToolTip1.SetToolTip(icon, value)
        End Set
    End Property
    Public Property Image() As Image
        Get
            Return icon.Image
        End Get
        Set(value As Image)
            icon.Image = value
        End Set
    End Property
End Class
End Namespace
