Option Compare Text
''' <summary>
''' The account logged in through frmLOGIN and its group. Both are set by every successful login.
''' </summary>
Module asset
    Public taikhoan As nguoidung
    Public nhomtaikhoan As nhomnguoidung
End Module
