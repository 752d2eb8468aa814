''' <summary>
''' Constants the screens share.
''' </summary>
Public Module FendarenControlsConst

    ''' <summary>
    ''' The stages of a corporate event: announced, declared, recorded (entitlement fixed) and paid.
    ''' </summary>
    Public Enum ECorpEvtStatus
        Ann = 0
        Dec = 1
        Rec = 2
        Paid = 3
    End Enum

End Module
