''' <summary>
''' Enumerations shared by the library, the service and the manager.
''' </summary>
Public Class Enums

    Public Enum Langs
        Hungarian = 0
    End Enum

    Public Class Insurance
        ''' <summary>
        ''' Additions of an insurance, matched against insadd_UniId.
        ''' </summary>
        Public Enum ObtevioAddition
            Europankivul = 1
            Sport = 2
        End Enum
    End Class

    ''' <summary>
    ''' Parts of a position number, matched against posnumop_UniId.
    ''' </summary>
    Public Enum PositionNumberOptions
        Organizer = 1
        Catalog = 2
        Program = 3
        ReservationDateFrom = 4
        ReservationDateTo = 5
    End Enum

    ''' <summary>
    ''' Custom commands the manager sends to the service; ServiceController.ExecuteCommand takes
    ''' values from 128 to 255.
    ''' </summary>
    Public Enum IserverCustomCommand
        DownloadCorrelations = 128
        DownloadAvailability = 129
        DownloadUpdates = 130
        UploadFiles = 131
        UploadContracts = 132
        UploadObtevioContracts = 133
        UploadLibraZaradekok = 134
        UploadWebFoglalasok = 135
    End Enum

    ''' <summary>
    ''' Job types of the service's job queue.
    ''' </summary>
    Public Enum MiteniaNotifyMessageType
        TicketsUpdateTKTT
        NonValidatedRefreshScrap
        AmadeusAutoVoidScan
        SendNewAirQuotes
        FOP_Exchange
        Accounting_ExportMovements
        BookkeepingLibraExport
        ImportWebReservation
        InsuranceFinalization
    End Enum

End Class
