Option Explicit On
''' <summary>
''' A polynomial held as a string; a "+" or "-" starts a new term unless it comes first or follows "^".
''' </summary>
Public Class ComplexPolyStr
  Public str As String

  Public Sub New(ByVal poly As String)
    str = poly
  End Sub

  ''' <summary>
  ''' The signed terms of str, in order.
  ''' </summary>
  Private Function terms() As List(Of ExprStr)
    terms = New List(Of ExprStr)
    Dim start As Integer = 0
    For i As Integer = 1 To str.Length - 1
      If (str(i) = "+" Or str(i) = "-") And str(i - 1) <> "^" Then
        terms.Add(New ExprStr(str.Substring(start, i - start)))
        start = i
      End If
    Next
    If str <> "" Then terms.Add(New ExprStr(str.Substring(start)))
  End Function

  Public Function numberOfTerms() As Integer
    Return terms().Count
  End Function

  Public Function getExpr(ByVal index As Integer) As ExprStr
    Return terms()(index)
  End Function

  ''' <summary>
  ''' True when a term holds a variable (a letter).
  ''' </summary>
  Public Function hasVariableNoConst() As Boolean
    Return str Like "*[a-zA-Z]*"
  End Function
End Class
