' Holds the display text, value and changeable tag of one DropDown entry; ToString returns the
' text, which the list control shows.
Namespace RaceTab
Public Class DropDownItem
    Private _text As String
    Private _value As String
    Private _tag As String

    Public ReadOnly Property Text() As String
        Get
            Return _text
        End Get
    End Property

    Public ReadOnly Property Value() As String
        Get
            Return _value
        End Get
    End Property

    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    ''' <summary>
    ''' Tag defaults to empty; text and value can only be set here.
    ''' </summary>
    Public Sub New(ByVal text As String, ByVal value As String, Optional ByVal tag As String = "")
        Me._text = text
        Me._value = value
        Me._tag = tag
    End Sub


    Public Overrides Function ToString() As String
        Return Me._text
    End Function

End Class
End Namespace
