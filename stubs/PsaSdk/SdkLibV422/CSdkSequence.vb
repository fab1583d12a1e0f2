' Stand-in for the printer (see README): the printer SDK's result codes.
Namespace DRADEVIO.bt.psa.v4.SdkLibV422.ComSequence
    ''' <summary>
    ''' The steps of talking to a printer share these result codes.
    ''' </summary>
    Public Class CSdkSequence

        ''' <summary>The last error of a printer call; 0 when it succeeded.</summary>
        Public Enum ESDKLIBERROR
            OK = 0
            ''' <summary>A user's authentication failed.</summary>
            AuthenticationError
            ''' <summary>Any other failure.</summary>
            Other
            COMMON_SERVER_ERROR
            COMMON_SSL_ERROR
            ''' <summary>No printer answers at the host address.</summary>
            COMMON_NOSERVICE
            ''' <summary>The admin password was refused.</summary>
            COMMON_AUTH_ERROR
            COMMON_USERREAUTHERROR
        End Enum

    End Class
End Namespace
