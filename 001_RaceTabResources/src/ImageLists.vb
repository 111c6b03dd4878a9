' Hands out the image lists owned by one shared Form1 instance through static read-only
' properties, so callers reach them without building their own form.
Imports System.Windows.Forms
Public Structure ImageLists
    ''' <summary>
    ''' Created when the structure's shared members are first used; each property reads from
    ''' whatever form this field currently holds.
    ''' </summary>
    Public Shared win As New Form1
    Public Shared ReadOnly Property LaneImageIcons As ImageList
        Get
            Return win.LaneImageList
        End Get
    End Property
    Public Shared ReadOnly Property AlleyImageIcons As ImageList
        Get
            Return win.AlleyImageList
        End Get
    End Property
    Public Shared ReadOnly Property BlackIcons As ImageList
        Get
            Return win.BlackIcons
        End Get
    End Property
    Public Shared ReadOnly Property SmallBlackIcons As ImageList
        Get
            Return win.SmallBlackIcons
        End Get
    End Property
    Public Shared ReadOnly Property WhiteIcons As ImageList
        Get
            Return win.WhiteIcons
        End Get
    End Property
    Public Shared ReadOnly Property Logos As ImageList
        Get
            Return win.Logos
        End Get
    End Property
End Structure
