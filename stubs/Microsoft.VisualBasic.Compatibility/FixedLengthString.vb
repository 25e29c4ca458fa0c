' Stand-in for the VB6 compatibility library's FixedLengthString, which cannot be had here.

''' <summary>
''' A string of a fixed number of characters, which starts as that many NUL characters.
''' </summary>
Public Class FixedLengthString
    Private ReadOnly m_Value As String

    Public Sub New(ByVal MaxCharacters As Integer)
        m_Value = New String(ChrW(0), MaxCharacters)
    End Sub
End Class
