Option Explicit On
''' <summary>
''' The steps of one solve, with the text before and after the part they work on.
''' </summary>
Public Class StepHolder
  Public parent As StepHolder
  Public startPoly As String
  Public endPoly As String
  Public steps As New List(Of SolveStep)

  Public Sub New(ByVal parent As StepHolder)
    Me.parent = parent
  End Sub

  ''' <summary>
  ''' Appends a step with its tutorial link at the given level.
  ''' </summary>
  Public Sub add(ByVal poly As String, ByVal explanation As String, ByVal level As Integer, ByVal oldPoly As String, ByVal tutorial As String, ByVal ParamArray flags() As Boolean)
    Dim s As New SolveStep With {.poly = poly, .explanation = explanation, .oldPoly = oldPoly, .flags = flags}
    s.tutorial(level) = tutorial
    steps.Add(s)
  End Sub

  ''' <summary>
  ''' Sets the last step's tutorial link at the given level.
  ''' </summary>
  Public Sub setTutorialLastStep(ByVal level As Integer, ByVal tutorial As String)
    steps(steps.Count - 1).tutorial(level) = tutorial
  End Sub
End Class
