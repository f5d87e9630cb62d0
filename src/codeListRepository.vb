' Builds MySQL statements for a codelist table and runs them through shared helpers.
' CreateCodeListTable rebuilds the table. AddValues queues escaped row tuples, and ExecuteReplace
' sends them as one multi-row REPLACE. GetInsertCodeListAgeSeek appends stored rows that have a
' phone number to a spreadsheet grid, and GetAges collects distinct ages from birthdays in a
' range. The queue is per instance, so AddValues and ExecuteReplace must run on the same object,
' and the queue is not cleared after it runs.
Imports cspModCommon.modCommon

Public Class CodeListRepository
    Private Const DATABASE As String = "test"
    Private Property ValueQuerys As List(Of String)
        Get
            If _valueQuerys Is Nothing Then
                _valueQuerys = New List(Of String)
            End If
            Return _valueQuerys
        End Get
        Set(value As List(Of String))
            _valueQuerys = value
        End Set
    End Property
    Private _valueQuerys As List(Of String)

    ''' <summary>
    ''' Nothing becomes an empty quoted value so that the tuple keeps its six columns. Other text
    ''' has its quotes and backslashes escaped for use inside single quotes.
    ''' </summary>
    Private Shared Function EscapeSql(value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    Public Sub ExecuteReplace()
        ' An empty queue would leave "VALUES " with nothing after it.
        If ValueQuerys.Count = 0 Then
            Return
        End If

        ' REPLACE overwrites any row whose cl_chart key already exists instead of failing. Two
        ' queued tuples become "VALUES (...),(...)".
        Dim query As String = "
REPLACE INTO codelist(
cl_chart, cl_suname, cl_email, cl_hpphone, cl_Age, cl_sex)
VALUES " & String.Join(",", ValueQuerys)

        My_EXECUTE(myCon, query, DATABASE)
    End Sub
    Public Sub AddValues(chart As String, suName As String, email As String, hpPhone As String, age As String, sex As String)
        ' Tuple order must match the column list in ExecuteReplace.
        Dim q As String = $"(
'{EscapeSql(chart)}', '{EscapeSql(suName)}', '{EscapeSql(email)}', '{EscapeSql(hpPhone)}', '{EscapeSql(age)}', '{EscapeSql(sex)}'
)"
        ValueQuerys.Add(q)
    End Sub
    Public Shared Sub CreateCodeListTable()
        ' Dropping first discards all existing rows, so the CREATE always builds the schema below.
        Dim Q As String = " DROP TABLE IF EXISTS codelist "

        My_EXECUTE(myCon, Q, DATABASE)

        Q = " CREATE TABLE IF NOT EXISTS codelist ( 
    cl_chart VARCHAR(8) Not NULL, 
    cl_suname VARCHAR(12) Not NULL, 
    cl_email VARCHAR(30) Not NULL, 
    cl_hpphone VARCHAR(16) Not NULL, 
    cl_Age VARCHAR(10) Not NULL, 
    cl_Sex VARCHAR(1) Not NULL, 
    PRIMARY KEY( cl_chart ));"

        My_EXECUTE(myCon, Q, DATABASE)
    End Sub
    Public Shared Sub GetInsertCodeListAgeSeek(sprList As Object, probStat As Object)
        Dim Tb As DataTable

        ' Writing starts at the current row count, so new rows go below the existing ones.
        Dim I As Integer = sprList.sheets(0).RowCount
        Dim chart As String
        Dim email As String
        Dim hpPhone As String
        Dim suName As String
        Dim Age As String
        Dim Sex As String
        Dim K As String

        K = " Select * FROM codelist "
        K &= " ORDER BY cl_chart ASC "
        Tb = My_SELECT(myCon, K, DATABASE)

        If Tb.Rows.Count = 0 Then
            Msg(" 위 조건에 만족하는 환자가 존재하지 않거나,!!" & vbCrLf & " 휴대폰 번호가 등록된 환자가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            probStat.visible = False
            Tb = Nothing
            Exit Sub
        End If

        Dim Sht As Object = sprList.sheets(0)

        ' The grid grows by every fetched row, even those skipped below. The extra blank rows are
        ' trimmed at the end.
        Sht.rowCount = Tb.Rows.Count + I

        For Each D As DataRow In Tb.Rows
            chart = Trim(D("cl_chart") & "")
            email = Trim(D("cl_email") & "")
            hpPhone = Trim(D("cl_hpphone") & "")
            suName = Trim(D("cl_suname") & "")
            Age = Trim(D("cl_Age") & "")
            Sex = Trim(D("cl_Sex") & "")
            If Trim(hpPhone) <> "" Then
                Sht.cells(I, 1).value = chart
                Sht.cells(I, 2).value = suName
                Sht.cells(I, 3).value = hpPhone
                ' Non-numeric age text becomes 0.
                Sht.cells(I, 4).value = Val(Age)
                Sht.cells(I, 5).value = Sex
                I += 1
            End If
        Next
        ' With 2 existing rows and 5 fetched, 3 of them with a phone, the count was set to 7. The
        ' last data row is index 4, so the count becomes 5.
        Sht.rowcount = Sht.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        Sht = Nothing
        probStat.visible = False
        Tb = Nothing
    End Sub
    Public Shared Function GetAges(ymd As String, startYmd As String, endYmd As String) As List(Of Integer)
        Dim q As String =
$"
SELECT IFNULL(wj_birthday, '') birth FROM wj
WHERE wj_birthday >= '{EscapeSql(startYmd)}'
AND wj_birthday <= '{EscapeSql(endYmd)}'"

        Using reader = MyReader(myCon, q, WSREC.DBDir)
            ' Birthdays giving the same age count once.
            Dim int = New HashSet(Of Integer)

            While reader.Read()
                Dim birth As String = reader("birth")
                Dim age As Integer = AgeCalculate2(ymd, birth)

                int.Add(age)
            End While

            GetAges = int.ToList()
        End Using
    End Function
End Class
