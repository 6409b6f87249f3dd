Imports Xunit
Imports statisticsSolved06

Public Class AbsOperBaseTests
  Private Class AbsOper
    Inherits AbsOperBase
  End Class

  <Fact>
  Public Sub RemovesBarsAroundOneConstant()
    Dim link = "The_Real_Number_System.htm#Absolute_Value"
    Dim s = New AbsOper().removeAbs(New ComplexPolyStr("-5"), "", "").steps.Single()
    Assert.Equal("+5", s.poly)
    Assert.Equal("The absolute value of #-5# is #+5#, so the absolute value symbols can be removed.", s.explanation)
    Assert.Equal("-5", s.oldPoly)
    ' Index 0 stays Nothing because the link is set only for levels 1 to 3.
    Assert.Equal({Nothing, link, link, link}, s.tutorial)
    ' With non-empty surrounding text, the constant comes back wrapped in parentheses.
    Assert.Equal("(+3)", New AbsOper().removeAbs(New ComplexPolyStr("+3"), "2-", "x").steps.Single().poly)
  End Sub

  ''' <summary>
  ''' "3x" holds a variable and "3-5" splits into two terms, so neither gives a step; "2^-1" stays
  ''' one term because a sign after "^" does not split.
  ''' </summary>
  <Theory>
  <InlineData("3x", 0)>
  <InlineData("3-5", 0)>
  <InlineData("2^-1", 1)>
  Public Sub AddsStepOnlyForOneConstantTerm(poly As String, count As Integer)
    Assert.Equal(count, New AbsOper().removeAbs(New ComplexPolyStr(poly), "", "").steps.Count)
  End Sub
End Class
