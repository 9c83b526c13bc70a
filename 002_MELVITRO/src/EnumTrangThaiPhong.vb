''' <summary>
''' Room states as stored in phong.trang_thai, in their order: 0 free, 1 occupied, 2 time up
''' (massage rooms whose power could not be switched back on). The tile colours also read the tens
''' digit against hoi_phong and nhan_phong.
''' </summary>
Public Enum EnumTrangThaiPhong
    Trong
    dang_o
    Het_gio
    hoi_phong
    nhan_phong
End Enum
