' Stand-in for the licence service behind WebConnectClass, which can't be had here. It always
' refuses, whatever it is sent, and says so in its answer.
Public Class WebConnectClass
    Public Class UserObj
        Public Email As String
        Public HddID As String
        Public MacID As String
        Public ProcID As String
        Public ProductCode As String
    End Class

    Public Shared Function SourceContains(ByVal path As String, ByVal user As UserObj) As String
        Return "{""valid"":false,""message"":""The licence service refused the request.""}"
    End Function
End Class
