''' <summary>
''' Holds a value paired with display text, and ToString returns the text rather than the value.
''' </summary>
Public Class item
    Public text As String

    Public value As String
    ''' <summary>
    ''' Arguments come value first, then text, which is the reverse of the field declaration order.
    ''' </summary>
    Public Sub New(ByVal v As String, ByVal t As String)
        value = v
        text = t
    End Sub

    Public Overrides Function ToString() As String
        Return text
    End Function
End Class
