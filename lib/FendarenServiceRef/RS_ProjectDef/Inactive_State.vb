' Stand-in for the row states (the Inactive column) of the RS_ProjectDef service reference.
Namespace RS_ProjectDef

    Public Enum Inactive_State
        Active = 0
        Inactive = 1
    End Enum

End Namespace
