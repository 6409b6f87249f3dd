Option Explicit On
''' <summary>
''' One signed term of a polynomial.
''' </summary>
Public Class ExprStr
  Public str As String

  Public Sub New(ByVal expr As String)
    str = expr
  End Sub

  ''' <summary>
  ''' The term without its leading sign.
  ''' </summary>
  Public Function absNoSign() As String
    If str Like "[+-]*" Then Return str.Substring(1)
    Return str
  End Function
End Class
