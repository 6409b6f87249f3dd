Imports statisticsSolved06

Module Program
  Private Class AbsOper
    Inherits AbsOperBase
  End Class

  Sub Main(args As String())
    ' Needs three arguments; the last two go straight to removeAbs.
    Dim held = New AbsOper().removeAbs(New ComplexPolyStr(args(0)), args(1), args(2))
    For Each s In held.steps
      ' Prints each step's poly framed by the holder's surrounding text.
      Console.WriteLine(held.startPoly & s.poly & held.endPoly)
      Console.WriteLine(s.explanation)
    Next
  End Sub
End Module
