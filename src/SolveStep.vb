Option Explicit On
''' <summary>
''' One step; fields are set directly, with no checks. tutorial holds its links by level, 1 to 3.
''' </summary>
Public Class SolveStep
  Public poly As String
  Public explanation As String
  Public oldPoly As String
  Public tutorial(3) As String
  Public flags() As Boolean
End Class
