' Holds one HttpWebRequest, starting as Nothing until a caller assigns it.
Imports System.Net

Public Class RequestState

    Public Request As HttpWebRequest
    Public Sub New()
        Request = Nothing
    End Sub
End Class
