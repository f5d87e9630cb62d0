' Stand-in for the maker's common library (pelnodexModCommon / cspModCommon, not available here):
' the table definitions its TableCreate knows, each written once. Columns and their order come from
' every statement in src/ that touches the table; "REPLACE INTO t VALUES(...)" fixes the order.
#If CSP Then
Namespace cspModCommon
#Else
Namespace pelnodexModCommon
#End If

    Friend Module TableDdl

        ' The CREATE statement for a fixed table ({0} = the table's qualified name), or Nothing if
        ' the library does not know the table. Monthly tables (jrYYYYMM...) are made from templates
        ' instead, see modCommon.TableCreate.
        Friend Function Ddl(table As String) As String
            Dim cols As String
            Select Case LCase(Trim(table))
                Case "dm"
                    ' DM address list; order fixed by frmDMreference.7 (REPLACE INTO dm VALUES, 22 values):
                    ' code, name, birth, 6 workplace fields, 4 home fields, title, where, 2 spare,
                    ' mobile, e-mail, note, 2 spare.
                    cols = "dm_code VARCHAR(20) NOT NULL PRIMARY KEY,
                      dm_name VARCHAR(50) NOT NULL DEFAULT '', dm_birth VARCHAR(10) NOT NULL DEFAULT '',
                      dm_jikmyung VARCHAR(100) NOT NULL DEFAULT '', dm_jiktel VARCHAR(20) NOT NULL DEFAULT '',
                      dm_jikfax VARCHAR(20) NOT NULL DEFAULT '', dm_jikpost VARCHAR(10) NOT NULL DEFAULT '',
                      dm_jikjuso VARCHAR(200) NOT NULL DEFAULT '', dm_jikbunji VARCHAR(100) NOT NULL DEFAULT '',
                      dm_hometel VARCHAR(20) NOT NULL DEFAULT '', dm_homepost VARCHAR(10) NOT NULL DEFAULT '',
                      dm_homejuso VARCHAR(200) NOT NULL DEFAULT '', dm_homebunji VARCHAR(100) NOT NULL DEFAULT '',
                      dm_hoching VARCHAR(20) NOT NULL DEFAULT '', dm_where VARCHAR(10) NOT NULL DEFAULT '',
                      dm_etc1 VARCHAR(50) NOT NULL DEFAULT '', dm_etc2 VARCHAR(50) NOT NULL DEFAULT '',
                      dm_hptel VARCHAR(20) NOT NULL DEFAULT '', dm_email VARCHAR(100) NOT NULL DEFAULT '',
                      dm_chamgo VARCHAR(200) NOT NULL DEFAULT '',
                      dm_etc3 VARCHAR(50) NOT NULL DEFAULT '', dm_etc4 VARCHAR(50) NOT NULL DEFAULT ''"
                Case "brsmslist"
                    ' SMS sent from this clinic. sms_click / sms_center: T send now, R reserved,
                    ' Y done, E error, N/D pending/cancelled reservation; sms_etc1 = cancel time.
                    cols = "sms_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
                      sms_saup VARCHAR(2) NOT NULL DEFAULT '', sms_num INT NOT NULL DEFAULT 0,
                      sms_jogun VARCHAR(2) NOT NULL DEFAULT '', sms_jogun1 VARCHAR(2) NOT NULL DEFAULT '',
                      sms_sendymd VARCHAR(14) NOT NULL DEFAULT '', sms_reserve VARCHAR(1) NOT NULL DEFAULT '',
                      sms_chart VARCHAR(20) NOT NULL DEFAULT '', sms_name VARCHAR(50) NOT NULL DEFAULT '',
                      sms_hptel VARCHAR(20) NOT NULL DEFAULT '', sms_dup INT NOT NULL DEFAULT 0,
                      sms_msg TEXT, sms_regymd VARCHAR(14) NOT NULL DEFAULT '',
                      sms_sender VARCHAR(50) NOT NULL DEFAULT '', sms_sendtel VARCHAR(20) NOT NULL DEFAULT '',
                      sms_click VARCHAR(1) NOT NULL DEFAULT '', sms_center VARCHAR(1) NOT NULL DEFAULT '',
                      sms_etc1 VARCHAR(50) NOT NULL DEFAULT '',
                      KEY ix_brsmslist_sendymd (sms_sendymd)"
                Case "smsmsg"
                    ' Saved SMS texts; msg_default '1' = the default message.
                    cols = "msg_code VARCHAR(10) NOT NULL PRIMARY KEY,
                      msg_myung VARCHAR(100) NOT NULL DEFAULT '', msg_message TEXT,
                      msg_default VARCHAR(1) NOT NULL DEFAULT ''"
                Case "smsautosend"
                    ' Automatic-send rules; order fixed by frmSMSSetup_AutoSend (REPLACE INTO
                    ' smsautosend VALUES, 17 values).
                    cols = "sas_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
                      sas_saup VARCHAR(2) NOT NULL DEFAULT '', sas_jogun VARCHAR(100) NOT NULL DEFAULT '',
                      sas_jogun1 VARCHAR(100) NOT NULL DEFAULT '', sas_type VARCHAR(10) NOT NULL DEFAULT '',
                      sas_termday INT NOT NULL DEFAULT 0, sas_termhour INT NOT NULL DEFAULT 0,
                      sas_sendtime VARCHAR(4) NOT NULL DEFAULT '', sas_name VARCHAR(100) NOT NULL DEFAULT '',
                      sas_msg TEXT, sas_sender VARCHAR(50) NOT NULL DEFAULT '',
                      sas_sendtel VARCHAR(20) NOT NULL DEFAULT '',
                      sas_etc1 VARCHAR(50) NOT NULL DEFAULT '', sas_etc2 VARCHAR(50) NOT NULL DEFAULT '',
                      sas_etc3 VARCHAR(50) NOT NULL DEFAULT '', sas_etc4 VARCHAR(50) NOT NULL DEFAULT '',
                      sas_etc5 VARCHAR(50) NOT NULL DEFAULT ''"
                Case "smsyj"
                    ' Fee codes picked as SMS conditions (sms_hcode '08' surgery, '09' tests).
                    cols = "sms_yscode VARCHAR(20) NOT NULL PRIMARY KEY,
                      sms_myung VARCHAR(100) NOT NULL DEFAULT '', sms_hcode VARCHAR(2) NOT NULL DEFAULT '',
                      sms_mcode VARCHAR(20) NOT NULL DEFAULT ''"
                Case "endo"
                    ' Created with the SMS tables; no statement in src/ reads or writes it.
                    cols = "endo_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
                      endo_chart VARCHAR(20) NOT NULL DEFAULT '', endo_ymd VARCHAR(8) NOT NULL DEFAULT ''"
                Case "yk"
                    ' Reservations; yk_gubun '1'..'4', yk_dc '1' = cancelled.
                    cols = "yk_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
                      yk_chart VARCHAR(8) NOT NULL DEFAULT '', yk_suname VARCHAR(50) NOT NULL DEFAULT '',
                      yk_ykymd VARCHAR(8) NOT NULL DEFAULT '', yk_yktime VARCHAR(6) NOT NULL DEFAULT '',
                      yk_sayugubun VARCHAR(50) NOT NULL DEFAULT '', yk_gubun VARCHAR(2) NOT NULL DEFAULT '',
                      yk_jinchal VARCHAR(2) NOT NULL DEFAULT '', yk_dc VARCHAR(1) NOT NULL DEFAULT '',
                      KEY ix_yk_ykymd (yk_ykymd), KEY ix_yk_chart (yk_chart)"
                Case "kakaobiztemplate"
                    ' KakaoTalk business-message templates (KakaoBizController TempSave).
                    cols = "kbt_code VARCHAR(30) NOT NULL PRIMARY KEY,
                      kbt_title VARCHAR(200) NOT NULL DEFAULT '', kbt_yuhyung VARCHAR(20) NOT NULL DEFAULT '',
                      kbt_content TEXT, kbt_addcontent TEXT, kbt_admsg TEXT,
                      kbt_link1name VARCHAR(100) NOT NULL DEFAULT '', kbt_link1path VARCHAR(500) NOT NULL DEFAULT '', kbt_link1type VARCHAR(10) NOT NULL DEFAULT '',
                      kbt_link2name VARCHAR(100) NOT NULL DEFAULT '', kbt_link2path VARCHAR(500) NOT NULL DEFAULT '', kbt_link2type VARCHAR(10) NOT NULL DEFAULT '',
                      kbt_link3name VARCHAR(100) NOT NULL DEFAULT '', kbt_link3path VARCHAR(500) NOT NULL DEFAULT '', kbt_link3type VARCHAR(10) NOT NULL DEFAULT '',
                      kbt_link4name VARCHAR(100) NOT NULL DEFAULT '', kbt_link4path VARCHAR(500) NOT NULL DEFAULT '', kbt_link4type VARCHAR(10) NOT NULL DEFAULT '',
                      kbt_link5name VARCHAR(100) NOT NULL DEFAULT '', kbt_link5path VARCHAR(500) NOT NULL DEFAULT '', kbt_link5type VARCHAR(10) NOT NULL DEFAULT '',
                      kbt_use VARCHAR(1) NOT NULL DEFAULT '',
                      kbt_etc1 VARCHAR(50) NOT NULL DEFAULT '', kbt_etc2 VARCHAR(50) NOT NULL DEFAULT '',
                      kbt_etc3 VARCHAR(50) NOT NULL DEFAULT '', kbt_etc4 VARCHAR(50) NOT NULL DEFAULT '',
                      kbt_etc5 VARCHAR(50) NOT NULL DEFAULT ''"
                Case "kakaobizmsglist"
                    ' KakaoTalk business messages queued by this clinic (KakaoBizController SendMsg,
                    ' 17 columns); kbm_senddate yyyyMMddHHmmss, kbm_reserved "0" = send now.
                    cols = "kbm_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
                      kbm_senddate VARCHAR(14) NOT NULL DEFAULT '', kbm_sendstat VARCHAR(1) NOT NULL DEFAULT '',
                      kbm_rphone VARCHAR(20) NOT NULL DEFAULT '', kbm_tempcode VARCHAR(30) NOT NULL DEFAULT '',
                      kbm_msg TEXT, kbm_reserved VARCHAR(2) NOT NULL DEFAULT '',
                      kbm_button1 TEXT, kbm_button2 TEXT, kbm_button3 TEXT, kbm_button4 TEXT, kbm_button5 TEXT,
                      kbm_etc1 VARCHAR(50) NOT NULL DEFAULT '', kbm_etc2 VARCHAR(50) NOT NULL DEFAULT '',
                      kbm_etc3 VARCHAR(50) NOT NULL DEFAULT '', kbm_etc4 VARCHAR(50) NOT NULL DEFAULT '',
                      kbm_etc5 VARCHAR(50) NOT NULL DEFAULT ''"
                Case "loginlog"
                    ' The library's own login log (LoginLogInsert / LoginLogInsert_Out).
                    cols = "ll_auto INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
                      ll_userid VARCHAR(20) NOT NULL DEFAULT '', ll_username VARCHAR(50) NOT NULL DEFAULT '',
                      ll_program VARCHAR(20) NOT NULL DEFAULT '',
                      ll_indate DATETIME NULL, ll_outdate DATETIME NULL"
                Case Else
                    Return Nothing
            End Select
            Return "CREATE TABLE IF NOT EXISTS {0} (" & cols & ") DEFAULT CHARSET=utf8mb4"
        End Function

    End Module

End Namespace
