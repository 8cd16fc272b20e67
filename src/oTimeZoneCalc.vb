''' <summary>
''' A time zone named in a synchronization log, held under its IANA name: its POSIX TZ string.
''' </summary>
Public Class oTimeZoneCalc

    Public Property POSIXTimezone As String

End Class
