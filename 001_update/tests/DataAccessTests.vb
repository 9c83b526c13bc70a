

' DataAccess reads conn.txt beside the running program the first time it is used; the fixture
' writes it (encoded as the program keeps it) and makes a table of its own for the tests.
Public Class MariaDbFixture
    Public Shared ReadOnly ConnStr As String = If(Environment.GetEnvironmentVariable("MELVITRO_TEST_CONN"),
        "server=127.0.0.1;port=3306;uid=melvitro;pwd=melvitro;database=melvitro_test;charset=utf8mb4")

    Public Sub New()
        File.WriteAllText(Path.Combine(System.Windows.Forms.Application.StartupPath, "conn.txt"), New Raltavik.mahoa().MaHoa(ConnStr, 935, 5989))
        runquery("drop table if exists `kho_test`")
        runquery("create table `kho_test` (`id` int auto_increment primary key, `ten` varchar(50), `soluong` double, `ngay` datetime)")
    End Sub
End Class

Public Class DataAccessTests
    Implements IClassFixture(Of MariaDbFixture)

    Public Sub New(f As MariaDbFixture)
    End Sub

    <Fact>
    Public Sub Insert_returns_the_new_id_and_filltb_reads_the_row_back()
        Dim id = queryinsertreturnID("insert into [kho_test] ([ten],[soluong]) values (@str1, 2.5)", {"Nước suối"})
        Assert.Equal(1, DBtype)
        Dim tb = filltb("select [ten], [soluong] from [kho_test] where [id] = " & id)
        Assert.Equal(1, tb.Rows.Count)
        Assert.Equal("Nước suối", tb.Rows(0)(0))
        Assert.Equal(2.5, CDbl(tb.Rows(0)(1)))
    End Sub

    <Fact>
    Public Sub Runquery_with_values_updates_and_filltb_selects_by_date_range()
        Dim d = New Date(2026, 1, 2, 10, 0, 0)
        Dim id = queryinsertreturnID("insert into kho_test (ten, ngay) values ('bia', @datetime)", d)
        runquery("update kho_test set soluong = @sl where ten = @str1 and id > @str2", "bia", 7.004, (id - 1).ToString())
        Dim tb = filltb("select soluong from kho_test where ngay >= @datetime1 and ngay < @datetime2", d.Date, d.Date.AddDays(1))
        Assert.Equal(7.0, CDbl(tb.Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Runquery_writes_the_tenth_date_when_the_first_is_unset()
        Dim ngay(9) As Date
        ngay(9) = New Date(2026, 3, 4, 8, 30, 0)
        runquery("insert into kho_test (ten, ngay) values (@str1, coalesce(@datetime1, @datetime2, @datetime3, @datetime4, @datetime5, @datetime6, @datetime7, @datetime8, @datetime9, @datetime10))", {"mười ngày"}, ngay)
        Assert.Equal(ngay(9), CDate(filltb("select ngay from kho_test where ten = 'mười ngày'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub Runquery_without_values_lets_the_error_of_a_failed_command_reach_the_caller()
        Assert.ThrowsAny(Of Exception)(Sub() runquery("insert into kho_missing (ten) values ('38A')"))
    End Sub

    <Fact>
    Public Sub Checktb_tells_a_good_query_from_a_bad_one()
        Assert.Equal(3, checktb("select * from kho_test"))
        Assert.Equal(2, checktb("select * from kho_missing"))
    End Sub
End Class
