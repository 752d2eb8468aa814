' Stand-in for the Crystal Reports engine: CrystalDecisions.Shared.ExportOptions.
Namespace CrystalDecisions.Shared
    Public Class ExportOptions
        Public Property ExportDestinationType As ExportDestinationType
        Public Property ExportFormatType As ExportFormatType
        Public Property ExportDestinationOptions As Object
        ''' <summary>
        ''' Export in this stub reads neither this nor ExportDestinationType, whereas Crystal
        ''' Reports applies both.
        ''' </summary>
        Public Property ExportFormatOptions As Object

        Public Property DestinationOptions As Object
            Get
                Return ExportDestinationOptions
            End Get
            Set(value As Object)
                ExportDestinationOptions = value
            End Set
        End Property

        Public Shared Function CreateDiskFileDestinationOptions() As DiskFileDestinationOptions
            Return New DiskFileDestinationOptions()
        End Function
    End Class
End Namespace
