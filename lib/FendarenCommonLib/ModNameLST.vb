''' <summary>
''' Column positions of a look-up's field list, as SetCMB takes them.
''' </summary>
Public Module ModNameLST

    ''' <summary>
    ''' VisibleColumn is the first field (the code the look-up's value holds), UnvisibleColumn the
    ''' second (its name).
    ''' </summary>
    Public Enum ColumnWith
        VisibleColumn = 0
        UnvisibleColumn = 1
    End Enum

End Module
