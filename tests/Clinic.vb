' Test helpers: the host's part (globals and connection, as example/ fills them) and the answers a
' person would give to the module's dialogs.
Imports System.Globalization
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon

Public Module Clinic
    Public Const ConnectionString As String = "Server=127.0.0.1;Port=3108;Uid=root;Pwd=YOUR_DB_PASSWORD;Database=clinic;CharSet=utf8mb4;Allow User Variables=True;SslMode=None"
    ' The gateway stand-in's queue under run/, found from the test assembly's own place (xunit
    ' runs a shadow copy, so not from its Location).
    Public ReadOnly QueueFile As String = IO.Path.Combine(IO.Path.GetDirectoryName(New Uri(GetType(Clinic).Assembly.CodeBase).LocalPath), "..", "..", "run", "gateway-queue.txt")
    Private started As Boolean

    ' Fills the common library's globals the way the example host does and opens the connection.
    Public Sub Open()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("ko-KR")
        With modCommon.WSREC
            .DBDir = "clinic" : .JinryoDir = "jinryo" : .MisDir = "han"
            .Setup137 = "Y" : .Setup219 = "01Y,1,1234567"
            .Setup220 = "sms" : .Setup221 = "smspass" : .Setup222 = "127.0.0.1,14330"
            .Setup223 = "127.0.0.1:18081" : .KakaoBizMsgUse = True : .KakaoBizMsgProfileKey = "sampleprofilekey0001"
        End With
        With modCommon.WKSREC(1)
            .SangHo = "샘플의원" : .TelNo = "0212345678" : .SaupNo = "1234567890" : .Daepyo = "홍길동" : .Yoyangno = "12345678" : .kSetup11 = "N"
        End With
        modCommon.BaseListR.개인정보동의.서면수취 = False
        ' The module's settings as example/App.config gives them (Mono's test runner reads no
        ' Tests.dll.config): the SOAP stand-in and the SMS center on this machine.
        gardeBex.My.MySettings.Default("gardeBex_kr_co_itsms_www_WebService") = "http://127.0.0.1:18081/webservice.asmx"
        gardeBex.My.MySettings.Default("SmsCenterServer") = "127.0.0.1"
        gardeBex.My.MySettings.Default("SmsCenterUser") = "root"
        gardeBex.My.MySettings.Default("SmsCenterPassword") = "YOUR_DB_PASSWORD"
        If modCommon.myCon Is Nothing OrElse modCommon.myCon.State <> ConnectionState.Open Then
            modCommon.myCon = New MySqlConnection(ConnectionString)
            modCommon.myCon.Open()
        End If
        modCommon.myCon.ChangeDatabase("clinic")
    End Sub

    ' Runs a statement on the clinic server (test setup and checks).
    Public Function Sql(text As String, Optional db As String = "clinic") As DataTable
        Open()
        Return modCommon.My_SELECT(modCommon.myCon, text, db)
    End Function

    Public Function Scalar(text As String, Optional db As String = "clinic") As Object
        Dim t = Sql(text, db)
        If t.Rows.Count = 0 Then Return Nothing
        Return t.Rows(0)(0)
    End Function

    ' Runs action while answering every dialog it opens (message boxes and modal forms) with
    ' result, as a person would; returns the texts of the message boxes seen, in order.
    Public Function Answering(result As DialogResult, action As Action, Optional onDialog As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim before As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim known As New HashSet(Of Form)
        Dim tries As New Dictionary(Of Form, Integer), answered As New Dictionary(Of Form, Integer)
        Dim timer As New Windows.Forms.Timer With {.Interval = 150}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If before.Contains(f) OrElse Not f.Visible OrElse Not f.Modal Then Continue For
                                       Dim again As Boolean = known.Contains(f)
                                       If again Then
                                           ' An answer given while the dialog was still opening may be lost: answer again.
                                           answered(f) = If(answered.ContainsKey(f), answered(f), 0) + 1
                                           If answered(f) Mod 10 <> 0 Then Continue For
                                       End If
                                       known.Add(f)
                                       Dim text = DialogText(f)
                                       If onDialog IsNot Nothing Then
                                           ' A dialog still loading (its Load pumps messages) is tried again later.
                                           Try
                                               onDialog(f)
                                           Catch When Not tries.ContainsKey(f) OrElse tries(f) < 20
                                               tries(f) = If(tries.ContainsKey(f), tries(f), 0) + 1
                                               known.Remove(f)
                                               Continue For
                                           End Try
                                       End If
                                       If Not again Then seen.Add(text)
                                       If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = result
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return seen
    End Function

    Private Function DialogText(f As Form) As String
        Dim texts As New List(Of String) From {f.Text}
        ' Mono's message box paints its text itself and keeps it in a field.
        Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If field IsNot Nothing Then texts.Add(CStr(field.GetValue(f)))
        texts.AddRange(AllControls(f).OfType(Of Label)().Select(Function(l) l.Text))
        Return String.Join(" ", texts)
    End Function

    Private Function AllControls(f As Form) As List(Of Control)
        Dim all As New List(Of Control)
        Dim stack As New Stack(Of Control)(f.Controls.Cast(Of Control)())
        While stack.Count > 0
            Dim c = stack.Pop() : all.Add(c)
            For Each k As Control In c.Controls : stack.Push(k) : Next
        End While
        Return all
    End Function

    ' For Answering: types a full path into Mono's file dialog and presses its button.
    Public Function FileDialog(path As String, button As String) As Action(Of Form)
        Return Sub(f)
                   If Not f.GetType().FullName.StartsWith("System.Windows.Forms.CommonDialog") Then Return
                   Dim all = AllControls(f)
                   Dim box = all.OfType(Of ComboBox)().OrderByDescending(Function(c) f.PointToClient(c.PointToScreen(Point.Empty)).Y).Skip(1).First()
                   box.Text = path
                   all.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
               End Sub
    End Function

    ' Lets the forms handle what is queued (Load events, layout).
    Public Sub Pump()
        For i = 1 To 5 : Application.DoEvents() : Next
    End Sub

    ' Clicks a tab-strip item where it shows: the control under the middle of its place on the strip
    ' gets the click, as under the mouse.
    Public Sub ClickOnStrip(item As DevComponents.DotNetBar.BaseItem)
        Dim view = CType(GetType(DevComponents.DotNetBar.BaseItem).GetProperty("View", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(item), Control)
        Dim hit = view.Parent.GetChildAtPoint(New Point(view.Left + view.Width \ 2, view.Top + view.Height \ 2))
        If hit Is Nothing Then Throw New InvalidOperationException(item.Text & " is not shown")
        Raise(hit, "OnClick", EventArgs.Empty)
    End Sub

    ' Picks a day in a date box as a person does under Mono: a click on its arrow opens the calendar,
    ' the keys move to the day (PageUp/PageDown a month, arrows a day), a click on the box closes it.
    Public Sub PickDay(box As DateTimePicker, day As Date)
        Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, box.Width - 6, box.Height \ 2, 0))
        Dim cal = CType(GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box), MonthCalendar)
        For i = 1 To 400
            Dim d = cal.SelectionStart.Date
            If d = day.Date Then Exit For
            Dim months = (day.Year - d.Year) * 12 + day.Month - d.Month
            Raise(cal, "OnKeyDown", New KeyEventArgs(If(months > 0, Keys.PageDown, If(months < 0, Keys.PageUp, If(day > d, Keys.Right, Keys.Left)))))
        Next
        Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, box.Height \ 2, 0))
    End Sub

    ' Raises one of a control's own events (OnClick, OnKeyDown, OnMouseDown...) as Windows Forms does.
    Public Sub Raise(c As Control, handler As String, args As EventArgs)
        GetType(Control).GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {args})
        Pump()
    End Sub

    ' The PDF the CUPS printer writes to ~/PDF while action runs, once written (Nothing when none comes).
    Public Function NewPdf(action As Action) As String
        Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim files = Function() If(IO.Directory.Exists(dir), IO.Directory.GetFiles(dir, "*.pdf"), {})
        Dim before = files()
        action()
        Dim size As Long = 0
        For i = 1 To 100
            Threading.Thread.Sleep(200)
            Dim pdf = files().Except(before).FirstOrDefault()
            If pdf Is Nothing Then Continue For
            If New IO.FileInfo(pdf).Length > 0 AndAlso New IO.FileInfo(pdf).Length = size Then Return pdf
            size = New IO.FileInfo(pdf).Length
        Next
        Return Nothing
    End Function

    ' For Answering: presses the print button of a print preview, as the user does.
    Public Sub PrintFromPreview(f As Form)
        If Not TypeOf f Is PrintPreviewDialog Then Return
        Dim bar = AllControls(f).OfType(Of ToolBar)().First()
        GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(bar, {New ToolBarButtonClickEventArgs(bar.Buttons(0))})
    End Sub

    ' How far across its first page a printed list reaches (0 to 1): the right end of its lowest line,
    ' the bottom border of the last row, which runs under every column. The pages are pictures (no
    ' text to read), so the page is read as one: pdftoppm (poppler-utils), grey, 100 dots an inch.
    Public Function TableWidth(pdf As String) As Double
        Dim pgm = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetFileNameWithoutExtension(pdf))
        Using p = Process.Start("pdftoppm", "-gray -r 100 -f 1 -l 1 -singlefile """ & pdf & """ """ & pgm & """")
            p.WaitForExit()
        End Using
        Dim b = IO.File.ReadAllBytes(pgm & ".pgm")
        IO.File.Delete(pgm & ".pgm")
        Dim head = Text.Encoding.ASCII.GetString(b, 0, 20).Split({" "c, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Dim w = CInt(head(1)), h = CInt(head(2)), start = b.Length - w * h
        For row = h - 1 To 0 Step -1
            Dim line = New ArraySegment(Of Byte)(b, start + row * w, w).ToArray()
            Dim right = Array.FindLastIndex(line, Function(v) v < 224)
            If right >= 0 Then Return (right + 1) / w
        Next
        Return 0
    End Function
End Module
