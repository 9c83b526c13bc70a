-- Database schema for the MySQL back end (db.vb DBtype 1, conn.txt).
-- Tables and columns as the program's SQL uses them. Column order matters: classes read
-- rows by position (select * ... Rows(i)(n)) and some inserts give values without a column list.
-- Local tables keep the `online` column (0 new, 1 changed, 2 uploaded) that the upload code sets.
-- Default rows: what a fresh start reads; no sample data.
SET NAMES utf8mb4;
SET SESSION sql_mode = 'NO_ENGINE_SUBSTITUTION';

CREATE TABLE IF NOT EXISTS `setting` (
  `id` INT NOT NULL DEFAULT 0,
  `name` VARCHAR(255) NULL DEFAULT '',
  `value1` TEXT NULL DEFAULT '',
  `value2` TEXT NULL DEFAULT '',
  `dk` TEXT NULL DEFAULT '',
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `itemtitle` (
  `s0` TEXT NULL DEFAULT '',
  `s1` TEXT NULL DEFAULT '',
  `s2` TEXT NULL DEFAULT '',
  `s3` TEXT NULL DEFAULT '',
  `s4` TEXT NULL DEFAULT '',
  `s5` TEXT NULL DEFAULT '',
  `s6` TEXT NULL DEFAULT '',
  `s7` TEXT NULL DEFAULT '',
  `s8` TEXT NULL DEFAULT '',
  `s9` TEXT NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `itemtext` (
  `s0` TEXT NULL DEFAULT '',
  `s1` TEXT NULL DEFAULT '',
  `s2` TEXT NULL DEFAULT '',
  `s3` TEXT NULL DEFAULT '',
  `s4` TEXT NULL DEFAULT '',
  `s5` TEXT NULL DEFAULT '',
  `s6` TEXT NULL DEFAULT '',
  `s7` TEXT NULL DEFAULT '',
  `s8` TEXT NULL DEFAULT '',
  `s9` TEXT NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `itemsize` (
  `s0` VARCHAR(255) NULL DEFAULT '',
  `s1` VARCHAR(255) NULL DEFAULT '',
  `s2` VARCHAR(255) NULL DEFAULT '',
  `s3` VARCHAR(255) NULL DEFAULT '',
  `s4` VARCHAR(255) NULL DEFAULT '',
  `s5` VARCHAR(255) NULL DEFAULT '',
  `s6` VARCHAR(255) NULL DEFAULT '',
  `s7` VARCHAR(255) NULL DEFAULT '',
  `s8` VARCHAR(255) NULL DEFAULT '',
  `s9` VARCHAR(255) NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `itemimagealign` (
  `s0` VARCHAR(255) NULL DEFAULT '',
  `s1` VARCHAR(255) NULL DEFAULT '',
  `s2` VARCHAR(255) NULL DEFAULT '',
  `s3` VARCHAR(255) NULL DEFAULT '',
  `s4` VARCHAR(255) NULL DEFAULT '',
  `s5` VARCHAR(255) NULL DEFAULT '',
  `s6` VARCHAR(255) NULL DEFAULT '',
  `s7` VARCHAR(255) NULL DEFAULT '',
  `s8` VARCHAR(255) NULL DEFAULT '',
  `s9` VARCHAR(255) NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `itemimagesize` (
  `s0` VARCHAR(255) NULL DEFAULT '',
  `s1` VARCHAR(255) NULL DEFAULT '',
  `s2` VARCHAR(255) NULL DEFAULT '',
  `s3` VARCHAR(255) NULL DEFAULT '',
  `s4` VARCHAR(255) NULL DEFAULT '',
  `s5` VARCHAR(255) NULL DEFAULT '',
  `s6` VARCHAR(255) NULL DEFAULT '',
  `s7` VARCHAR(255) NULL DEFAULT '',
  `s8` VARCHAR(255) NULL DEFAULT '',
  `s9` VARCHAR(255) NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `itemtitlealign` (
  `s0` VARCHAR(255) NULL DEFAULT '',
  `s1` VARCHAR(255) NULL DEFAULT '',
  `s2` VARCHAR(255) NULL DEFAULT '',
  `s3` VARCHAR(255) NULL DEFAULT '',
  `s4` VARCHAR(255) NULL DEFAULT '',
  `s5` VARCHAR(255) NULL DEFAULT '',
  `s6` VARCHAR(255) NULL DEFAULT '',
  `s7` VARCHAR(255) NULL DEFAULT '',
  `s8` VARCHAR(255) NULL DEFAULT '',
  `s9` VARCHAR(255) NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `trangthai` (
  `s0` VARCHAR(255) NULL DEFAULT '',
  `s1` VARCHAR(255) NULL DEFAULT '',
  `s2` VARCHAR(255) NULL DEFAULT '',
  `s3` VARCHAR(255) NULL DEFAULT '',
  `s4` VARCHAR(255) NULL DEFAULT '',
  `s5` VARCHAR(255) NULL DEFAULT '',
  `s6` VARCHAR(255) NULL DEFAULT '',
  `s7` VARCHAR(255) NULL DEFAULT '',
  `s8` VARCHAR(255) NULL DEFAULT '',
  `s9` VARCHAR(255) NULL DEFAULT '',
  `theloai` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`theloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `trangthaiphong` (
  `trangthai` INT NOT NULL DEFAULT 0,
  `noidung` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`trangthai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `dich` (
  `vi` VARCHAR(255) NULL DEFAULT '',
  `en` VARCHAR(255) NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `theloaiphong` (
  `matheloai` INT NOT NULL DEFAULT 0,
  `tentheloai` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`matheloai`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hinhthucnghi` (
  `hinhthuc` INT NOT NULL DEFAULT 0,
  `noidung` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`hinhthuc`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hinhthucthanhtoan` (
  `mangoaite` VARCHAR(255) NOT NULL DEFAULT '',
  `tygia` DOUBLE NULL DEFAULT 0,
  `loaitien` INT NULL DEFAULT 0,
  PRIMARY KEY (`mangoaite`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `mauhoadon` (
  `kyhieu` VARCHAR(255) NOT NULL DEFAULT '',
  `ngonngu` VARCHAR(255) NULL DEFAULT '',
  `macdinh` INT NULL DEFAULT 0,
  PRIMARY KEY (`kyhieu`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nhomnguoidung` (
  `manhomnguoidung` INT NOT NULL AUTO_INCREMENT,
  `tennhom` VARCHAR(255) NULL DEFAULT '',
  `phanquyen` TEXT NULL DEFAULT '',
  `dangnhap` TINYINT(1) NULL DEFAULT 0,
  PRIMARY KEY (`manhomnguoidung`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nguoi_dung` (
  `tai_khoan` VARCHAR(255) NOT NULL DEFAULT '',
  `mat_khau` VARCHAR(255) NULL DEFAULT '',
  `ten_nguoi_dung` VARCHAR(255) NULL DEFAULT '',
  `chot_cong_no` DATETIME NULL,
  `con_lai` DOUBLE NULL DEFAULT 0,
  `phanquyen` TEXT NULL DEFAULT '',
  `manhomnguoidung` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`tai_khoan`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `lich` (
  `ngay` DATETIME NOT NULL DEFAULT '2000-01-01 00:00:00',
  PRIMARY KEY (`ngay`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `phong` (
  `ma_phong` INT NOT NULL DEFAULT 0,
  `ten_phong` VARCHAR(255) NULL DEFAULT '',
  `ma_loai_phong` INT NULL DEFAULT 0,
  `trang_thai` INT NULL DEFAULT 0,
  `thoi_gian` DATETIME NULL,
  `cong` INT NULL DEFAULT 0,
  `bo_mach` INT NULL DEFAULT 0,
  `ma_hd` VARCHAR(255) NULL DEFAULT '',
  `makhuvuc` INT NULL DEFAULT 0,
  `makho` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `makhoa` VARCHAR(255) NULL DEFAULT '',
  `ghichu` TEXT NULL DEFAULT '',
  PRIMARY KEY (`ma_phong`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `loai_phong` (
  `ma_loai_phong` INT NOT NULL DEFAULT 0,
  `ten_loai_phong` VARCHAR(255) NULL DEFAULT '',
  `chuoi_gia` TEXT NULL DEFAULT '',
  `theloai` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`ma_loai_phong`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `thue_phong` (
  `hd_thue` VARCHAR(255) NOT NULL DEFAULT '',
  `tai_san` TEXT NULL DEFAULT '',
  `phu_thu` DOUBLE NULL DEFAULT 0,
  `giam_tru` DOUBLE NULL DEFAULT 0,
  `ghi_chu` TEXT NULL DEFAULT '',
  `ma_phong` INT NULL DEFAULT 0,
  `nhan_phong` DATETIME NULL,
  `du_kien_tra` DATETIME NULL,
  `hinh_thuc` INT NULL DEFAULT 0,
  `cong_no` DOUBLE NULL DEFAULT 0,
  `chuyen_phong` DOUBLE NULL DEFAULT 0,
  `hoahong` DOUBLE NULL DEFAULT 0,
  `daily` INT NULL DEFAULT 0,
  `connodaily` DOUBLE NULL DEFAULT 0,
  `giatrihopdong` DOUBLE NULL DEFAULT 0,
  `songuoi` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `chuoigia` TEXT NULL DEFAULT '',
  `tl` INT NULL DEFAULT 0,
  `kq` INT NULL DEFAULT 0,
  `mathuephong2` VARCHAR(255) NULL DEFAULT '',
  `nguoilon` INT NULL DEFAULT 0,
  `treem` INT NULL DEFAULT 0,
  `ansang` INT NULL DEFAULT 0,
  `madatphong` INT NULL DEFAULT 0,
  `timekiemtoan` DATETIME NULL,
  `chotkiemtoan` INT NULL DEFAULT 0,
  `makhach` INT NULL DEFAULT 0,
  `magg` VARCHAR(255) NULL DEFAULT '',
  `nv` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`hd_thue`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hoa_don_tra_phong` (
  `so_hoa_don` VARCHAR(255) NOT NULL DEFAULT '',
  `ma_hd` VARCHAR(255) NULL DEFAULT '',
  `tien_thanh_toan` DOUBLE NULL DEFAULT 0,
  `date` DATETIME NULL,
  `tien_phong` DOUBLE NULL DEFAULT 0,
  `ghi_chu` TEXT NULL DEFAULT '',
  `nhan_vien` VARCHAR(255) NULL DEFAULT '',
  `tt` INT NULL DEFAULT 0,
  `tiendichvu` DOUBLE NULL DEFAULT 0,
  `dattruoc` DOUBLE NULL DEFAULT 0,
  `tongtien` DOUBLE NULL DEFAULT 0,
  `no` DOUBLE NULL DEFAULT 0,
  `malohang` INT NULL DEFAULT 0,
  `vat` DOUBLE NULL DEFAULT 0,
  `quydoi` DOUBLE NULL DEFAULT 0,
  `mangoaite` VARCHAR(255) NULL DEFAULT '',
  `makh` INT NULL DEFAULT 0,
  `sohoadon2` VARCHAR(255) NULL DEFAULT '',
  `madatphong` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `tlhd` INT NULL DEFAULT 0,
  PRIMARY KEY (`so_hoa_don`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `khach` (
  `makhach` INT NOT NULL AUTO_INCREMENT,
  `cmnd_passport` VARCHAR(255) NULL DEFAULT '',
  `hoten` VARCHAR(255) NULL DEFAULT '',
  `dienthoai` VARCHAR(255) NULL DEFAULT '',
  `diachi` TEXT NULL DEFAULT '',
  `nghenghiep` VARCHAR(255) NULL DEFAULT '',
  `ngaycap` DATETIME NULL,
  `ngaysinh` DATETIME NULL,
  `email` VARCHAR(255) NULL DEFAULT '',
  `gioitinh` VARCHAR(255) NULL DEFAULT '',
  `ghichu` TEXT NULL DEFAULT '',
  `quoctich` VARCHAR(255) NULL DEFAULT '',
  `sovisa` VARCHAR(255) NULL DEFAULT '',
  `thoihanvisa` DATETIME NULL,
  `nguoitiepnhan` VARCHAR(255) NULL DEFAULT '',
  `tamtrutu` DATETIME NULL,
  `tamtruden` DATETIME NULL,
  `khachhang` INT NULL DEFAULT 0,
  `nhacungcap` INT NULL DEFAULT 0,
  `daily` INT NULL DEFAULT 0,
  `manhomkhach` INT NULL DEFAULT 0,
  `custom` TEXT NULL DEFAULT '',
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`makhach`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `dich_vu` (
  `ma_dich_vu` INT NOT NULL DEFAULT 0,
  `ten_dich_vu` VARCHAR(255) NULL DEFAULT '',
  `don_vi` VARCHAR(255) NULL DEFAULT '',
  `don_gia` DOUBLE NULL DEFAULT 0,
  `chung_loai` VARCHAR(255) NULL DEFAULT '',
  `the_loai` INT NULL DEFAULT 0,
  `nhaphang` INT NULL DEFAULT 0,
  `banhang` INT NULL DEFAULT 0,
  `thaydoigia` INT NULL DEFAULT 0,
  `nguyenlieu` INT NULL DEFAULT 0,
  `sanpham` INT NULL DEFAULT 0,
  `inhoadon` INT NULL DEFAULT 0,
  `chothue` TEXT NULL DEFAULT '',
  `donvi2` TEXT NULL DEFAULT '',
  `solan` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `giavon` DOUBLE NULL DEFAULT 0,
  `mavach` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`ma_dich_vu`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `lo_hang` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `ten_lo_hang` VARCHAR(255) NULL DEFAULT '',
  `so_tien` DOUBLE NULL DEFAULT 0,
  `the_loai` VARCHAR(255) NULL DEFAULT '',
  `nhan_vien` VARCHAR(255) NULL DEFAULT '',
  `makhach` INT NULL DEFAULT 0,
  `conno` DOUBLE NULL DEFAULT 0,
  `nhacungcap` INT NULL DEFAULT 0,
  `tllohang` INT NULL DEFAULT 0,
  `date` DATETIME NULL,
  `online` INT NULL DEFAULT 0,
  `maphong` INT NULL DEFAULT 0,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `chi_tiet_lo_hang` (
  `ma_dich_vu` INT NOT NULL DEFAULT 0,
  `ten_dich_vu` VARCHAR(255) NULL DEFAULT '',
  `so_luong` DOUBLE NULL DEFAULT 0,
  `don_vi` VARCHAR(255) NULL DEFAULT '',
  `don_gia` DOUBLE NOT NULL DEFAULT 0,
  `thanh_tien` DOUBLE NULL DEFAULT 0,
  `ma_lo_hang` INT NOT NULL DEFAULT 0,
  `manhaphang` INT NULL DEFAULT 0,
  `makhodi` INT NULL DEFAULT 0,
  `makhoden` INT NULL DEFAULT 0,
  `makho` INT NOT NULL DEFAULT 0,
  `heso` DOUBLE NOT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `giavon` DOUBLE NULL DEFAULT 0,
  PRIMARY KEY (`ma_dich_vu`, `ma_lo_hang`, `don_gia`, `makho`, `heso`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `chi_phi` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `nv` VARCHAR(255) NULL DEFAULT '',
  `chiphi` DOUBLE NULL DEFAULT 0,
  `noi_dung` TEXT NULL DEFAULT '',
  `tt` INT NULL DEFAULT 0,
  `malohang` INT NULL DEFAULT 0,
  `maloaichiphi` INT NULL DEFAULT 0,
  `manhacungcap` INT NULL DEFAULT 0,
  `conno` DOUBLE NULL DEFAULT 0,
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `thungoai` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `date` DATETIME NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `chitietthuephong` (
  `mathuephong` VARCHAR(255) NOT NULL DEFAULT '',
  `ghichu` TEXT NULL DEFAULT '',
  `date1` DATETIME NOT NULL DEFAULT '2000-01-01 00:00:00',
  `date2` DATETIME NULL,
  `kieu` INT NULL DEFAULT 0,
  `soluong` DOUBLE NULL DEFAULT 0,
  `thanhtien` DOUBLE NULL DEFAULT 0,
  `dongia` DOUBLE NULL DEFAULT 0,
  `hinhthuc` INT NULL DEFAULT 0,
  `maphong` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`mathuephong`, `date1`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `danhsachkho` (
  `makho` INT NOT NULL DEFAULT 0,
  `tenkho` VARCHAR(255) NULL DEFAULT '',
  `loaikho` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `phankhu` INT NULL DEFAULT 0,
  PRIMARY KEY (`makho`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `dat_phong` (
  `ma_dat_phong` INT NOT NULL DEFAULT 0,
  `ghi_chu` TEXT NULL DEFAULT '',
  `makh` INT NULL DEFAULT 0,
  `tendoan` VARCHAR(255) NULL DEFAULT '',
  `nguon` VARCHAR(255) NULL DEFAULT '',
  `mabooking` VARCHAR(255) NULL DEFAULT '',
  `mausac` VARCHAR(255) NULL DEFAULT '',
  `tencty` VARCHAR(255) NULL DEFAULT '',
  `ttkhach` TEXT NULL DEFAULT '',
  `nguoilon` INT NULL DEFAULT 0,
  `treem` INT NULL DEFAULT 0,
  `noibo` INT NULL DEFAULT 0,
  `extra` DOUBLE NULL DEFAULT 0,
  `time` DATETIME NULL,
  `batdau` DATETIME NULL,
  `ketthuc` DATETIME NULL,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`ma_dat_phong`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `datloaiphong` (
  `madatphong` INT NOT NULL DEFAULT 0,
  `maloaiphong` INT NOT NULL DEFAULT 0,
  `soluong` INT NULL DEFAULT 0,
  `hinhthuc` INT NULL DEFAULT 0,
  `giatrihd` DOUBLE NULL DEFAULT 0,
  `hoahong` DOUBLE NULL DEFAULT 0,
  `nguoilon` INT NULL DEFAULT 0,
  `treem` INT NULL DEFAULT 0,
  `chuoigia` TEXT NULL DEFAULT '',
  `batdau` DATETIME NULL,
  `ketthuc` DATETIME NULL,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`madatphong`, `maloaiphong`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `docuakhach` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `tendo` VARCHAR(255) NULL DEFAULT '',
  `tinhtrang` INT NULL DEFAULT 0,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `giakhach` (
  `magiakhach` INT NOT NULL DEFAULT 0,
  `tengiakhach` VARCHAR(255) NULL DEFAULT '',
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`magiakhach`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `giatheokhach` (
  `maloaiphong1` INT NOT NULL DEFAULT 0,
  `magiakhach` INT NOT NULL DEFAULT 0,
  `maloaiphong2` INT NULL DEFAULT 0,
  PRIMARY KEY (`maloaiphong1`, `magiakhach`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `giathoidiem` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `maloaiphong1` INT NULL DEFAULT 0,
  `maloaiphong2` INT NULL DEFAULT 0,
  `hinhthuc` INT NULL DEFAULT 0,
  `kieu` INT NULL DEFAULT 0,
  `nhanphong` DATETIME NULL,
  `traphong` DATETIME NULL,
  `nhanphong2` INT NULL DEFAULT 0,
  `traphong2` INT NULL DEFAULT 0,
  `uutien` INT NULL DEFAULT 0,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `giao_ca` (
  `date` DATETIME NOT NULL DEFAULT '2000-01-01 00:00:00',
  `nv_giao` VARCHAR(255) NULL DEFAULT '',
  `so_tien` DOUBLE NULL DEFAULT 0,
  `nv_nhan` VARCHAR(255) NULL DEFAULT '',
  `tt1` DOUBLE NULL DEFAULT 0,
  `tt2` DOUBLE NULL DEFAULT 0,
  `quy` DOUBLE NULL DEFAULT 0,
  `con` DOUBLE NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`date`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hdintamtinh` (
  `mathuephong` VARCHAR(255) NOT NULL DEFAULT '',
  `timetext` VARCHAR(255) NOT NULL DEFAULT '',
  `thoigian` DATETIME NULL,
  `madichvu` INT NULL DEFAULT 0,
  `tendichvu` VARCHAR(255) NULL DEFAULT '',
  `soluong` DOUBLE NULL DEFAULT 0,
  `donvi` VARCHAR(255) NULL DEFAULT '',
  `dongia` DOUBLE NULL DEFAULT 0,
  `thanhtien` DOUBLE NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`mathuephong`, `timetext`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `hienthidgv` (
  `tenbaocao` VARCHAR(255) NULL DEFAULT '',
  `view` TEXT NULL DEFAULT '',
  `rong` TEXT NULL DEFAULT '',
  `sapxep` TEXT NULL DEFAULT '',
  `head` TEXT NULL DEFAULT '',
  `foot` TEXT NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `khach_san` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `online` INT NULL DEFAULT 0,
  `tenks` VARCHAR(255) NULL DEFAULT '',
  `ipremote` VARCHAR(255) NULL DEFAULT '',
  `iplocal` VARCHAR(255) NULL DEFAULT '',
  `conn` TEXT NULL DEFAULT '',
  `phienban` VARCHAR(255) NULL DEFAULT '',
  `diachi` TEXT NULL DEFAULT '',
  `sdt` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `khomau` (
  `madichvu` INT NULL DEFAULT 0,
  `soluong` DOUBLE NULL DEFAULT 0,
  `makho` INT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `khuvuc` (
  `makhuvuc` INT NOT NULL DEFAULT 0,
  `tenkhuvuc` VARCHAR(255) NULL DEFAULT '',
  `online` INT NULL DEFAULT 0,
  `phankhu` INT NULL DEFAULT 0,
  PRIMARY KEY (`makhuvuc`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `kieugiuong` (
  `madatphong` INT NOT NULL DEFAULT 0,
  `soluong` INT NULL DEFAULT 0,
  `loaiphong` VARCHAR(255) NOT NULL DEFAULT '',
  `kieu` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`madatphong`, `loaiphong`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `loaichiphi` (
  `maloaichiphi` INT NOT NULL AUTO_INCREMENT,
  `loaichiphi` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`maloaichiphi`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `lockho` (
  `makho` INT NOT NULL DEFAULT 0,
  `madichvu` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`makho`, `madichvu`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `magiamgia` (
  `magg` VARCHAR(255) NOT NULL DEFAULT '',
  `pttienphong` DOUBLE NULL DEFAULT 0,
  `tienphong` DOUBLE NULL DEFAULT 0,
  `pttiendv` DOUBLE NULL DEFAULT 0,
  `tiendv` DOUBLE NULL DEFAULT 0,
  `batdau` DATETIME NULL,
  `ketthuc` DATETIME NULL,
  PRIMARY KEY (`magg`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nhat_ky_thu_tien` (
  `date` DATETIME NOT NULL DEFAULT '2000-01-01 00:00:00',
  `so_no_cu` DOUBLE NULL DEFAULT 0,
  `nv_thu` DOUBLE NULL DEFAULT 0,
  `tien_thu` DOUBLE NULL DEFAULT 0,
  `nhan_vien` VARCHAR(255) NOT NULL DEFAULT '',
  `con_no` DOUBLE NULL DEFAULT 0,
  `nguoi_thu_tien` VARCHAR(255) NULL DEFAULT '',
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`date`, `nhan_vien`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nhatky` (
  `id` INT NOT NULL AUTO_INCREMENT,
  `tai_khoan` VARCHAR(255) NULL DEFAULT '',
  `tac_dong` TEXT NULL DEFAULT '',
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `maphong` INT NULL DEFAULT 0,
  `thoi_gian` DATETIME NULL,
  `tinhtrang` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nhatkykhach` (
  `makhach` INT NULL DEFAULT 0,
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `batdau` DATETIME NULL,
  `ketthuc` DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nhom_khach` (
  `ma_thue_phong` VARCHAR(255) NULL DEFAULT '',
  `makh` INT NULL DEFAULT 0,
  `manhomkhach` INT NOT NULL AUTO_INCREMENT,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`manhomkhach`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `nhomkhach` (
  `manhomkhach` INT NOT NULL DEFAULT 0,
  `tennhomkhach` VARCHAR(255) NULL DEFAULT '',
  `magg` VARCHAR(255) NULL DEFAULT '',
  PRIMARY KEY (`manhomkhach`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ota_banggia` (
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `madatphong` INT NULL DEFAULT 0,
  `maloaiphong` INT NULL DEFAULT 0,
  `rateplanid` VARCHAR(255) NULL DEFAULT '',
  `ngay` DATETIME NULL,
  `sotien` DOUBLE NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ota_booking` (
  `ngay` DATETIME NULL,
  `rateplanid` VARCHAR(255) NULL DEFAULT '',
  `phongtrong` INT NULL DEFAULT 0,
  `gia1dem` DOUBLE NULL DEFAULT 0,
  `giathemnguoilon` DOUBLE NULL DEFAULT 0,
  `giathemtreem` DOUBLE NULL DEFAULT 0,
  `sodemtoithieu` INT NULL DEFAULT 0,
  `sodemtoida` INT NULL DEFAULT 0,
  `cta` INT NULL DEFAULT 0,
  `ctd` INT NULL DEFAULT 0,
  `stopsell` INT NULL DEFAULT 0,
  `releaseperiod` INT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ota_loaiphong` (
  `maloaiphong` INT NULL DEFAULT 0,
  `maloaiphongota` VARCHAR(255) NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ota_rateplan` (
  `maloaiphongota` VARCHAR(255) NULL DEFAULT '',
  `rateplanid` VARCHAR(255) NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `ota_updatephongtrong` (
  `maloaiphong` INT NULL DEFAULT 0,
  `date1` DATETIME NULL,
  `date2` DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `phanbothuchi` (
  `mathuchi` INT NULL DEFAULT 0,
  `loaithuchi` INT NULL DEFAULT 0,
  `thoigian` DATETIME NULL,
  `binhquan` DOUBLE NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `service` (
  `madatphong` INT NOT NULL DEFAULT 0,
  `soluong` INT NULL DEFAULT 0,
  `dichvu` VARCHAR(255) NOT NULL DEFAULT '',
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `ngay` DATETIME NOT NULL DEFAULT '2000-01-01 00:00:00',
  PRIMARY KEY (`madatphong`, `ngay`, `dichvu`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `tatdien` (
  `idmaster` INT NOT NULL DEFAULT 0,
  `idslave` INT NOT NULL DEFAULT 0,
  `thoigian` DATETIME NULL,
  PRIMARY KEY (`idmaster`, `idslave`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `theloaihanghoa` (
  `matheloaihanghoa` INT NOT NULL DEFAULT 0,
  `tentheloaihanghoa` VARCHAR(255) NULL DEFAULT '',
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`matheloaihanghoa`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `thetu` (
  `mathuephong` VARCHAR(255) NOT NULL DEFAULT '',
  `mathe` VARCHAR(255) NOT NULL DEFAULT '',
  `makhoaphong` VARCHAR(255) NULL DEFAULT '',
  `ngaybatdau` DATETIME NULL,
  `hansudung` DATETIME NULL,
  `xoa` INT NULL DEFAULT 0,
  PRIMARY KEY (`mathuephong`, `mathe`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `thuedo` (
  `mathue` INT NOT NULL AUTO_INCREMENT,
  `madichvu` INT NULL DEFAULT 0,
  `tendichvu` VARCHAR(255) NULL DEFAULT '',
  `tinhtrang` INT NULL DEFAULT 0,
  `mathuephong` VARCHAR(255) NULL DEFAULT '',
  `makho` INT NULL DEFAULT 0,
  `donvi` VARCHAR(255) NULL DEFAULT '',
  `dongia` DOUBLE NULL DEFAULT 0,
  `thanhtien` DOUBLE NULL DEFAULT 0,
  `makhach` INT NULL DEFAULT 0,
  `batdau` DATETIME NULL,
  `ketthuc` DATETIME NULL,
  `soluong` DOUBLE NULL DEFAULT 0,
  `giavon` DOUBLE NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  PRIMARY KEY (`mathue`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `tichdiem` (
  `makhach` INT NULL DEFAULT 0,
  `sotien` DOUBLE NULL DEFAULT 0,
  `heso` DOUBLE NULL DEFAULT 0,
  `loai` INT NULL DEFAULT 0,
  `online` INT NULL DEFAULT 0,
  `noidung` TEXT NULL DEFAULT '',
  `sohoadon` VARCHAR(255) NULL DEFAULT '',
  `thoigian` DATETIME NULL
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `congtacphu` (
  `maphong` INT NULL DEFAULT 0,
  `kenh` INT NULL DEFAULT 0,
  `trangthai` INT NULL DEFAULT 0,
  `ten` VARCHAR(255) NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `chebien` (
  `masanpham` INT NOT NULL DEFAULT 0,
  `manguyenlieu` INT NOT NULL DEFAULT 0,
  `soluong` DOUBLE NULL DEFAULT 0,
  PRIMARY KEY (`masanpham`, `manguyenlieu`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `xoa` (
  `bang` VARCHAR(255) NULL DEFAULT '',
  `str` TEXT NULL DEFAULT ''
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;

CREATE TABLE IF NOT EXISTS `active` (
  `key` VARCHAR(255) NOT NULL DEFAULT '',
  `idmay` VARCHAR(255) NULL DEFAULT '',
  `idonline` INT NULL DEFAULT 0,
  `ngay` DATETIME NULL,
  `sophong` INT NULL DEFAULT 0,
  `loaiquanly` VARCHAR(255) NULL DEFAULT '',
  `solanactive` INT NULL DEFAULT 0,
  `block` INT NULL DEFAULT 0,
  `thoihan` INT NULL DEFAULT 0,
  `phancung` INT NULL DEFAULT 0,
  `time` INT NULL DEFAULT 0,
  `server` INT NULL DEFAULT 0,
  `khoatu` INT NULL DEFAULT 0,
  `mamay` VARCHAR(255) NULL DEFAULT '',
  `ghichu` TEXT NULL DEFAULT '',
  `custom` TEXT NULL DEFAULT '',
  PRIMARY KEY (`key`)
) ENGINE=InnoDB DEFAULT CHARSET=utf8mb4;
-- Default rows ------------------------------------------------------------------

-- setting: read by row index 0..98 (setting.vb laythongtinnhanghi); ids exactly 0..98.
-- Row 9 value1 0 = trial; row 20 empty = first run (frmthongtinks opens and stores the date);
-- row 24 value1 = the exe FileVersion without dots (1.0.0.0 -> 1000).
INSERT IGNORE INTO `setting` (`id`, `name`, `value1`, `value2`, `dk`) VALUES
(0, 'timerdonphong/intamtinh/solandonphongsachtoida', '15', '1', '0'),
(1, 'thoigiantrongio/codekhachhang/gettimeonine', '15', '', '1'),
(2, 'mail ngay', '00:00', '', '0'),
(3, 'mail tuan', '0', '', '0'),
(4, 'mail thang', '01', '', '0'),
(5, 'donphongsach', '1', '', ''),
(6, 'mailgui', '', '', ''),
(7, 'mailnhan', '', '', ''),
(8, 'giaodien', '1', '', ''),
(9, 'licence flag (0 = trial)', '0', '', ''),
(10, 'tennhanghi', '', '', ''),
(11, 'diachi', '', '', ''),
(12, 'sdt', '', '', ''),
(13, '', '', '', ''),
(14, 'chedoonline', '0', '', ''),
(15, '', '', '', ''),
(16, 'xemtruocin/nhatkykhach', '0', '', '0'),
(17, 'inhoadon/sobanin', '', '1', '1'),
(18, 'thoigiantre', '15', '', ''),
(19, '', '', '', ''),
(20, 'ngay dung thu (empty = first run)', '', '', ''),
(21, '', '', '', ''),
(22, '', '', '', ''),
(23, '', '', '', ''),
(24, 'phien ban CSDL (FileVersion without dots)', '1000', '', ''),
(25, 'COM', '', '', ''),
(26, 'solanquet', '50', '', ''),
(27, 'ckbviewphongle/tudongnhan1000', '0', '1', ''),
(28, 'ckbviewphongdatra', '0', '', ''),
(29, 'timespace', '24', '', ''),
(30, 'giodatphong/songaydatphong', '12', '3', ''),
(31, 'chondate', '', '', '3'),
(32, 'celldp', '100', '50', ''),
(33, 'LED', '0', '', ''),
(34, 'tudongchebien/sapxep', '0', '0', ''),
(35, 'mau trang thai', '2E8B57', 'FFFFFF', ''),
(36, 'mau trang thai', 'C0392B', 'FFFFFF', ''),
(37, 'mau trang thai', 'F1C40F', '000000', ''),
(38, 'mau trang thai', 'E67E22', 'FFFFFF', ''),
(39, 'mau trang thai', '7F8C8D', 'FFFFFF', ''),
(40, 'mau trang thai', '8E44AD', 'FFFFFF', ''),
(41, 'kst', 'D35400', 'FFFFFF', ''),
(42, 'mau hinh thuc', 'C0392B', 'FFFFFF', ''),
(43, 'mau hinh thuc', '2980B9', 'FFFFFF', ''),
(44, 'mau hinh thuc', '16A085', 'FFFFFF', ''),
(45, 'mau hinh thuc', 'D35400', 'FFFFFF', ''),
(46, 'mau hinh thuc', '8E44AD', 'FFFFFF', ''),
(47, 'mau hinh thuc', '2C3E50', 'FFFFFF', ''),
(48, 'chitiethoadon/cauchao', '0', '', ''),
(49, '', '', '', ''),
(50, 'itemsizechitiet', '176', '168', ''),
(51, 'itemsizethugon', '130', '150', ''),
(52, 'hightline', '30', '', ''),
(53, 'datphongsom/muon', '12', '12', ''),
(54, 'txtdatphong', '@tenkhach<br> @madatphong', 'Đặt phòng @madatphong: @tenkhach @dienthoai<br> @nhanphong - @traphong', ''),
(55, 'txtphongdango', '@tenkhach<br> @madatphong', '@tenkhach @dienthoai<br> @nhanphong - @traphong', ''),
(56, 'txtphongdatra', '@tenkhach<br> @madatphong', '@tenkhach @dienthoai<br> @nhanphong - @traphong', ''),
(57, 'txtphongleo', '@tenkhach', '@tenkhach @dienthoai<br> @nhanphong - @traphong', ''),
(58, 'txtphongledatra', '@tenkhach', '@tenkhach @dienthoai<br> @nhanphong - @traphong', ''),
(59, 'mau dat phong', 'A9DFBF', '000000', ''),
(60, 'mau dat phong', 'F9E79F', '000000', ''),
(61, 'mau dat phong', 'AED6F1', '000000', ''),
(62, 'phongsaptra', '30', '', ''),
(63, 'viewphong/viewloaiphong/viewtong', '1', '1', '1'),
(64, 'loaitien/formattien/nhantien', 'VNĐ', 'đ', '1000'),
(65, 'formatdatetime/ngonngu', 'HH:mm dd/MM/yy', 'vi', '1'),
(66, 'tattre', '0', '', '0'),
(67, '', '', '', ''),
(68, '', '', '', ''),
(69, '', '', '', ''),
(70, '', '', '', ''),
(71, '', '', '', ''),
(72, '', '', '', ''),
(73, '', '', '', ''),
(74, '', '', '', ''),
(75, '', '', '', ''),
(76, '', '', '', ''),
(77, '', '', '', ''),
(78, 'suaphongluu/gioihaninhoadon/giocheckout', '', '0', '12'),
(79, 'khoa tu', '0', '', '0'),
(80, '', '', '', ''),
(81, 'suaghichu/timeupdatepanel', '0', '1', '0'),
(82, '', '', '', ''),
(83, '', '', '', ''),
(84, 'chuc nang', '', '111100001', ''),
(85, 'kiem toan dem', '0', '0', ''),
(86, '', '', '', ''),
(87, 'tudongbackup/thoigianbackup', '0', '60', '0'),
(88, '', '', '', ''),
(89, '', '', '', ''),
(90, '', '', '', ''),
(91, '', '', '', ''),
(92, '', '', '', ''),
(93, 'reload server', '127.0.0.1', '1234', ''),
(94, '', '', '', ''),
(95, '', '', '', ''),
(96, '', '', '', ''),
(97, '', '', '', ''),
(98, '', '', '', '');

-- Display tables: row = category (theloai 0..5), column s<n> = room state n (0..9).
INSERT IGNORE INTO `itemtitle` VALUES
('@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', 0),
('@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', 1),
('@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', 2),
('@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', 3),
('@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', 4),
('@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', '@tenphong', 5);
INSERT IGNORE INTO `itemtext` VALUES
('@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', 0),
('@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', 1),
('@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', 2),
('@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', 3),
('@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', 4),
('@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', '@tenloaiphong', 5);
INSERT IGNORE INTO `itemsize` VALUES
('176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', 0),
('176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', 1),
('176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', 2),
('176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', 3),
('176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', 4),
('176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', '176,168', 5);
INSERT IGNORE INTO `itemimagealign` VALUES
('32', '32', '32', '32', '32', '32', '32', '32', '32', '32', 0),
('32', '32', '32', '32', '32', '32', '32', '32', '32', '32', 1),
('32', '32', '32', '32', '32', '32', '32', '32', '32', '32', 2),
('32', '32', '32', '32', '32', '32', '32', '32', '32', '32', 3),
('32', '32', '32', '32', '32', '32', '32', '32', '32', '32', 4),
('32', '32', '32', '32', '32', '32', '32', '32', '32', '32', 5);
INSERT IGNORE INTO `itemimagesize` VALUES
('48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', 0),
('48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', 1),
('48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', 2),
('48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', 3),
('48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', 4),
('48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', '48,48', 5);
INSERT IGNORE INTO `itemtitlealign` VALUES
('2', '2', '2', '2', '2', '2', '2', '2', '2', '2', 0),
('2', '2', '2', '2', '2', '2', '2', '2', '2', '2', 1),
('2', '2', '2', '2', '2', '2', '2', '2', '2', '2', 2),
('2', '2', '2', '2', '2', '2', '2', '2', '2', '2', 3),
('2', '2', '2', '2', '2', '2', '2', '2', '2', '2', 4),
('2', '2', '2', '2', '2', '2', '2', '2', '2', '2', 5);
INSERT IGNORE INTO `trangthai` VALUES
('Phòng trống', 'Có khách', '', 'Đang dọn', 'Quá giờ', 'Sửa chữa', 'Phòng bẩn', '', '', '', 0),
('Phòng trống', 'Có khách', '', 'Đang dọn', 'Quá giờ', 'Sửa chữa', 'Phòng bẩn', '', '', '', 1),
('Phòng trống', 'Có khách', '', 'Đang dọn', 'Quá giờ', 'Sửa chữa', 'Phòng bẩn', '', '', '', 2),
('Phòng trống', 'Có khách', '', 'Đang dọn', 'Quá giờ', 'Sửa chữa', 'Phòng bẩn', '', '', '', 3),
('Phòng trống', 'Có khách', '', 'Đang dọn', 'Quá giờ', 'Sửa chữa', 'Phòng bẩn', '', '', '', 4),
('Phòng trống', 'Có khách', '', 'Đang dọn', 'Quá giờ', 'Sửa chữa', 'Phòng bẩn', '', '', '', 5);
INSERT IGNORE INTO `trangthaiphong` (`trangthai`, `noidung`) VALUES
(0, 'Phòng trống'),
(1, 'Có khách'),
(2, ''),
(3, 'Đang dọn'),
(4, 'Quá giờ'),
(5, 'Sửa chữa'),
(6, 'Phòng bẩn'),
(7, ''),
(8, ''),
(9, '');
INSERT IGNORE INTO `theloaiphong` (`matheloai`, `tentheloai`) VALUES
(0, 'Khách sạn'),
(1, 'Bi-a'),
(2, 'Karaoke'),
(3, 'Nhà hàng'),
(4, 'Cafe'),
(5, 'Massage');
INSERT IGNORE INTO `hinhthucnghi` (`hinhthuc`, `noidung`) VALUES
(1, 'Theo giờ'),
(2, 'Qua đêm'),
(3, 'Theo ngày'),
(4, 'Theo tuần'),
(5, 'Theo tháng');
-- A goods category and an income/expense type, so the boxes of frmhanghoa, frmTaoHangNhanh and
-- frmchi_phi start on a row (the stock summary and the income/expense report join them inner).
INSERT IGNORE INTO `theloaihanghoa` (`matheloaihanghoa`, `tentheloaihanghoa`, `online`) VALUES (1, 'Hàng hóa chung', 0);
INSERT IGNORE INTO `loaichiphi` (`maloaichiphi`, `loaichiphi`) VALUES (1, 'Thu chi chung');
INSERT IGNORE INTO `mauhoadon` (`kyhieu`, `ngonngu`, `macdinh`) VALUES ('vi', 'Tiếng Việt', 1);
-- Administrator group: may log in (dangnhap 1) and holds every right (phanquyen digits 0..63 = 1).
INSERT IGNORE INTO `nhomnguoidung` (`manhomnguoidung`, `tennhom`, `phanquyen`, `dangnhap`) VALUES (1, 'Quản trị', '1111111111111111111111111111111111111111111111111111111111111111', 1);
-- Administrator: account admin, password admin (stored as the lowercase hex MD5 of the text).
INSERT IGNORE INTO `nguoi_dung` (`tai_khoan`, `mat_khau`, `ten_nguoi_dung`, `chot_cong_no`, `con_lai`, `phanquyen`, `manhomnguoidung`, `online`) VALUES ('admin', '21232f297a57a5a743894a0e4a801fc3', 'Quản trị', NOW(), 0, '', 1, 0);
-- lich: one row per day, the calendar the revenue analysis joins on.
SET SESSION max_recursive_iterations = 100000;
INSERT IGNORE INTO `lich` (`ngay`)
  WITH RECURSIVE d (n) AS (SELECT 0 UNION ALL SELECT n + 1 FROM d WHERE n < 9130)
  SELECT DATE_ADD('2015-01-01', INTERVAL n DAY) FROM d;
