''' <summary>
''' Values the screens put in their controls.
''' </summary>
Public Module ControlsEnum

    ''' <summary>
    ''' A batch row's progress, shown in a progress bar cell of 0 to 100: the first step
    ''' done, all done.
    ''' </summary>
    Public Enum GridStatus
        Processed = 50
        Completed = 100
    End Enum

End Module
