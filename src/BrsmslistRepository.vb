Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Public Class BrsmslistRepository
    ''' <summary>
    ''' Inserts one message into brsmslist in WSREC.DBDir and hands back its sms_auto. A single
    ''' message is its own batch, so sms_dup is 0 as the first row of a batch.
    ''' </summary>
    Public Shared Sub Save(sms As BrsmslistModel, ByRef auto As Long)
        Dim SQL As String = " INSERT INTO brsmslist
            (sms_saup, sms_sendymd, sms_reserve, sms_chart, sms_name, sms_hptel, sms_dup, sms_msg,
             sms_regymd, sms_sender, sms_sendtel, sms_click, sms_center)
            VALUES (@saup, @sendymd, @reserve, @chart, @name, @hptel, 0, @msg,
             @regymd, @sender, @sendtel, @click, @center) "
        myCon.ChangeDatabase(WSREC.DBDir)
        Using cmd As New MySqlCommand(SQL, myCon)
            cmd.Parameters.AddWithValue("@saup", sms.Saup)
            cmd.Parameters.AddWithValue("@sendymd", sms.Sendymd)
            cmd.Parameters.AddWithValue("@reserve", sms.Reserve)
            cmd.Parameters.AddWithValue("@chart", sms.Chart)
            cmd.Parameters.AddWithValue("@name", sms.Name)
            cmd.Parameters.AddWithValue("@hptel", sms.Hptel)
            cmd.Parameters.AddWithValue("@msg", sms.Msg)
            cmd.Parameters.AddWithValue("@regymd", sms.Regymd)
            cmd.Parameters.AddWithValue("@sender", sms.Sender)
            cmd.Parameters.AddWithValue("@sendtel", sms.Sendtel)
            cmd.Parameters.AddWithValue("@click", sms.Click)
            cmd.Parameters.AddWithValue("@center", sms.Center)
            cmd.ExecuteNonQuery()
            auto = cmd.LastInsertedId
        End Using
    End Sub
End Class
