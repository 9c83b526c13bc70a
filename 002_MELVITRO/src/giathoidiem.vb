' Adds one time-based price rule and returns the new row's ID.
Imports Raltavik
Public Class giathoidiem

    Shared Function Insert(maloaiphong1 As Integer, maloaiphong2 As Integer, hinhthuc As Integer, kieu As Integer, thoigian1 As Date, thoigian2 As Date, traphong As Integer, nhanphong As Integer, douutien As Integer) As Integer
        ' thoigian1 and thoigian2 fill nhanphong and traphong, while the integer nhanphong and
        ' traphong go to nhanphong2 and traphong2.
        Return db.queryinsertreturnID("insert into giathoidiem (maloaiphong1, maloaiphong2,hinhthuc, kieu, nhanphong, traphong, nhanphong2, traphong2, uutien) values (" & maloaiphong1 & "," & maloaiphong2 & "," & hinhthuc & "," & kieu & ",@datetime1,@datetime2," & nhanphong & "," & traphong & "," & douutien & ")", New DateTime() {thoigian1, thoigian2})
    End Function

End Class
