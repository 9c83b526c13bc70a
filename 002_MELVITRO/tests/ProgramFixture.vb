Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

''' <summary>
''' Sets the program up as its start does, against a fresh test database: the schema and default rows
''' from 002_MELVITRO/src/sql/schema.sql, conn.txt (coded as frmmysql writes it) and the template and
''' image folders beside the running process (the program reads them from Application.StartupPath),
''' then the settings table read by setting.laythongtinnhanghi. The database comes from
''' MELVITRO_TEST_CONN (default: melvitro_test, made by start.sh --db-only).
''' </summary>
Public Class ProgramFixture
    Public Shared ReadOnly ConnStr As String = If(Environment.GetEnvironmentVariable("MELVITRO_TEST_CONN"),
        "Server=127.0.0.1;Port=3306;Uid=melvitro;Pwd=melvitro;Database=melvitro_test;CharSet=utf8mb4")

    Public Sub New()
        Dim exeDir = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        Dim b As New MySqlConnectionStringBuilder(ConnStr)
        Dim dbName = b.Database
        b.Database = ""
        Using c As New MySqlConnection(b.ConnectionString)
            c.Open()
            Dim cmd As New MySqlCommand("DROP DATABASE IF EXISTS `" & dbName & "`; CREATE DATABASE `" & dbName & "` CHARACTER SET utf8mb4 COLLATE utf8mb4_unicode_ci; USE `" & dbName & "`;", c)
            cmd.ExecuteNonQuery()
            Dim script As New MySqlScript(c, File.ReadAllText(Path.Combine(exeDir, "sql", "schema.sql")))
            script.Execute()
        End Using
        Dim here = Application.StartupPath
        File.WriteAllText(Path.Combine(here, "conn.txt"), New Raltavik.mahoa().MaHoa(ConnStr, 935, 5989))
        For Each folder In {"template", "img"}
            For Each f In Directory.GetFiles(Path.Combine(exeDir, folder), "*", SearchOption.AllDirectories)
                Dim dest = Path.Combine(here, f.Substring(exeDir.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(dest))
                File.Copy(f, dest, True)
            Next
        Next
        MELVITRO.db.conn_str_mysql()
        ' A started install: the first-run form (row 20 empty) is not part of these tests.
        MELVITRO.db.runquery("update setting set value1 = '" & Now.AddDays(-1).ToString("HH:mm dd/MM/yyyy") & "' where id = 20")
        MELVITRO.setting.laythongtinnhanghi()
    End Sub
End Class

' Each test class takes the fixture anew (a fresh database); the classes of the collection run one at a time.
<CollectionDefinition("program", DisableParallelization:=True)>
Public Class ProgramCollection
End Class
