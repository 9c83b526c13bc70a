''' <summary>
''' Rights checked with phanquyen2: each value is the position of the right in the phanquyen digit
''' string (the same numbers frmthuephong passes to phanquyen2).
''' </summary>
Public Enum Chuc_nang
    Cho_phep_them_hang_moi = 15
    Cho_phep_sua_thoi_gian_ra_vao = 18
    Cho_phep_thay_doi_phu_thu = 26
    Cho_phep_thay_doi_giam_tru = 27
    Cho_phep_giam_so_luong_hang_da_goi = 28
    Cho_phep_ban_hang_dich_vu = 32
    Cho_phep_dat_phong = 40
    Cho_phep_chon_thay_doan = 46
End Enum
