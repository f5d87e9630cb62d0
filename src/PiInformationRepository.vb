' Reads every pi_jumin value from piinformation into a list, in the order the reader returns them.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient
Public Class PiInformationRepository
    Public Shared Function GetJuminList() As List(Of String)
        Dim SQL = "
SELECT pi_jumin FROM piinformation"
        ' Using disposes the reader even though Return exits inside the block.
        Using mReader = modCommon.MyReader(myCon, SQL, WSREC.DBDir)
            Dim juminList = New List(Of String)()
            While mReader.Read()
                Dim jumin As String = mReader("pi_jumin")
                juminList.Add(jumin)
            End While
            Return juminList
        End Using
    End Function
End Class
