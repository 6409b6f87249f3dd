' Holds a name and a stepId as public strings, with no behavior.
Option Explicit On 
Public Class SegStepPair
  Public name As String
  Public stepId As String
End Class
