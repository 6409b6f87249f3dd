Public MustInherit Class AbsOperBase
    ''' <summary>
    ''' Attempts to remove an absolute value.  The passed in parameters will include the whole original line
    ''' for example.  So beforeabs = 1(+|-)2x and afterabs = (<4x^2 + 5x)(+|-)4 <- etc.  If insideAbs contains
    ''' variables this section cannot remove the absolute values.
    ''' </summary>
    Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
        Dim stemp As String
        Dim absValue, rightab As String
        Dim everything As New StepHolder(Nothing)
        ' Contents with variables, or more than one constant term, add no step here.
        If (Not insideAbs.hasVariableNoConst) Then
            'absoulute value is a constant.
            If (insideAbs.numberOfTerms = 1) Then
                'only one term
                Dim tempexpr As ExprStr = insideAbs.getExpr(0)
                everything.startPoly = beforeabs
                everything.endPoly = afterabs
                rightab = "The_Real_Number_System.htm#Absolute_Value"
                ' The result always carries an explicit "+" sign.
                absValue = "+" & tempexpr.absNoSign()
                stemp = "The absolute value of #" & tempexpr.str & "# is #" & absValue & "#, so the absolute value " & _
                        "symbols can be removed."
                ' Parentheses are dropped only when the absolute value stands alone on the line;
                ' otherwise the signed result stays wrapped so it does not merge with neighbouring
                ' terms.
                If ((beforeabs = "" Or beforeabs = "+") _
                    And afterabs = "") Then
                    everything.add(absValue, stemp, 1, insideAbs.str, rightab, False, False, False)
                Else
                    everything.add("(" & absValue & ")", stemp, 1, insideAbs.str, rightab, False, False, False)
                End If
                ' Both tutorial levels point to the same link.
                everything.setTutorialLastStep(2, rightab)
                everything.setTutorialLastStep(3, rightab)
            End If
        End If
        Return everything
    End Function
End Class
