''' <summary>The start: settings read from the default rows, and the login check.</summary>
<Collection("program")>
Public Class StartTests
    Implements IClassFixture(Of ProgramFixture)
    <Fact>
    Public Sub Default_rows_give_the_settings_the_start_reads()
        Assert.Equal(1, MELVITRO.db.DBtype)
        Assert.Equal(1000, MELVITRO.setting.nhantien)
        Assert.True(MELVITRO.license.dangdungthu)
    End Sub

    <Fact>
    Public Sub Administrator_logs_in_with_the_md5_of_the_password_only()
        Assert.True(MELVITRO.nguoidung.kiemtra("admin", Raltavik.mahoa.md5("admin")))
        Assert.False(MELVITRO.nguoidung.kiemtra("admin", Raltavik.mahoa.md5("sai")))
        Assert.False(MELVITRO.nguoidung.kiemtra("admin", "admin"))
    End Sub
End Class
