Namespace MoodUi
''' <summary>
''' The bounds that "Set Mood" stores, kept for the rest of the run.
''' </summary>
Module MoodState
    Public FPropFromChanged As String
    Public FPropToChanged As String
    Public Forms_GCD_b4_Minimize As Boolean
End Module
End Namespace
