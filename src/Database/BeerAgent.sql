-- Beer agent database: tables and views the program uses (T-SQL, batches separated by GO).
-- INSERT ... VALUES without a column list fixes each table's column order; the IDENTITY
-- column (stt) is skipped by those inserts. Flags are int, not bit, because the program
-- writes grid values and CheckState numbers straight into the SQL text.

CREATE TABLE dbo.tbl_loaihang (
    maloai   nvarchar(10)  NOT NULL PRIMARY KEY,
    tenloai  nvarchar(100) NOT NULL,
    macdinh  int           NOT NULL DEFAULT 0
);

CREATE TABLE dbo.tbl_xetai (
    maxe     nvarchar(10)  NOT NULL PRIMARY KEY,
    tenxe    nvarchar(100) NOT NULL,
    bienso   nvarchar(20)  NOT NULL
);

-- INSERT order: frmKhachHang.vb (11 values)
CREATE TABLE dbo.tbl_khachhang (
    makh      nvarchar(10)  NOT NULL PRIMARY KEY,
    tenkh     nvarchar(100) NOT NULL,
    diachi    nvarchar(100) NOT NULL,
    dienthoai nvarchar(20)  NOT NULL,
    fax       varchar(20)   NOT NULL,
    email     nvarchar(50)  NOT NULL,
    mst       nvarchar(50)  NOT NULL,
    stk       varchar(50)   NOT NULL,
    chutk     nvarchar(50)  NOT NULL,
    nganhang  nvarchar(100) NOT NULL,
    macdinh   int           NOT NULL,
    stt       int IDENTITY(1,1) NOT NULL
);

-- INSERT order: frmNhanVien.vb (7 values)
CREATE TABLE dbo.tbl_nhanvien (
    manv      nvarchar(10)  NOT NULL PRIMARY KEY,
    hoten     nvarchar(50)  NOT NULL,
    ns        int           NOT NULL,
    gt        nvarchar(10)  NOT NULL,
    diachi    nvarchar(100) NOT NULL,
    dienthoai nvarchar(20)  NOT NULL,
    luong     float         NOT NULL,
    stt       int IDENTITY(1,1) NOT NULL
);

-- INSERT order: frmMatHang.vb (6 values)
CREATE TABLE dbo.tbl_mathang (
    mamh      nvarchar(15)  NOT NULL PRIMARY KEY,
    tenmh     nvarchar(50)  NOT NULL,
    dvt       nvarchar(10)  NOT NULL,
    giamuavao float         NOT NULL,
    giabanra  float         NOT NULL,
    maloai    nvarchar(10)  NOT NULL,
    stt       int IDENTITY(1,1) NOT NULL
);

-- INSERT order: frmPhieuXuat.Save.vb (15 values, id supplied by the program)
CREATE TABLE dbo.tbl_phieuxuat (
    id        int           NOT NULL PRIMARY KEY,
    sophieu   nvarchar(10)  NOT NULL,
    ngaylap   datetime      NOT NULL,
    makh      nvarchar(10)  NOT NULL,
    httt      nvarchar(50)  NOT NULL,
    tongtien  float         NOT NULL,
    thang     int           NOT NULL,
    nam       int           NOT NULL,
    banle     int           NOT NULL,
    tangqua   nvarchar(100) NOT NULL,
    maxe      nvarchar(10)  NOT NULL,
    sochuyen  int           NOT NULL,
    taixe     nvarchar(50)  NOT NULL,
    nhanvien  nvarchar(50)  NOT NULL,
    gomno     nvarchar(100) NOT NULL
);

-- INSERT order: frmPhieuXuat.Save.vb (8 values, stt is the line number supplied by the program).
-- Deleting a slip header (frmPhieuXuat.EditAndDelete.vb) removes its lines with it.
CREATE TABLE dbo.tbl_ctpxuat (
    id        int           NOT NULL REFERENCES dbo.tbl_phieuxuat(id) ON DELETE CASCADE,
    mamh      nvarchar(15)  NOT NULL,
    dvt       nvarchar(10)  NOT NULL,
    dg        float         NOT NULL,
    sl        float         NOT NULL,
    tt        float         NOT NULL,
    stt       int           NOT NULL,
    km        int           NOT NULL,
    PRIMARY KEY (id, stt)
);

-- 5 positional values: time, account, action, content before, content after.
CREATE TABLE dbo.tbl_nhatky (
    thoigian   datetime      NOT NULL,
    taikhoan   nvarchar(50)  NOT NULL,
    thaotac    nvarchar(200) NOT NULL,
    noidungcu  nvarchar(max) NOT NULL,
    noidungmoi nvarchar(max) NOT NULL
);

-- One settings row; INSERT order: frmCaiDatThamSo.SaveSettings.vb (47 values).
CREATE TABLE dbo.tbl_confighethong (
    tendv                 nvarchar(100) NOT NULL,
    diachidv              nvarchar(100) NOT NULL,
    dienthoaidv           nvarchar(50)  NOT NULL,
    diadanh               nvarchar(50)  NOT NULL,
    mstdv                 nvarchar(50)  NOT NULL,
    stkdv                 nvarchar(50)  NOT NULL,
    tenbanhang            nvarchar(50)  NOT NULL,
    tenthutruong          nvarchar(50)  NOT NULL,
    taikhoanhd            nvarchar(100) NOT NULL,
    matkhauhd             nvarchar(255) NOT NULL,
    taikhoanph            nvarchar(100) NOT NULL,
    matkhauph             nvarchar(255) NOT NULL,
    chuoiservicepublish   nvarchar(255) NOT NULL,
    chuoiserviceprotalcal nvarchar(255) NOT NULL,
    chuoiservicebusiness  nvarchar(255) NOT NULL,
    chukyso               nvarchar(255) NOT NULL,
    mauhd                 nvarchar(15)  NOT NULL,
    khhd                  nvarchar(10)  NOT NULL,
    duongdanhinhnen       nvarchar(255) NOT NULL,
    fontname              nvarchar(100) NOT NULL,
    fontsize              float         NOT NULL,
    fontnamerp            nvarchar(100) NOT NULL,
    fontsizerp            float         NOT NULL,
    logo                  nvarchar(255) NOT NULL,
    colortext             nvarchar(20)  NOT NULL,
    colorgrid             nvarchar(20)  NOT NULL,
    phantramviewrp        float         NOT NULL,
    sole                  int           NOT NULL,
    lenmamh               int           NOT NULL,
    dinhdangvb            nvarchar(50)  NOT NULL,
    kieusort              nvarchar(50)  NOT NULL,
    pathsaoluu            nvarchar(255) NOT NULL,
    hienmst               int           NOT NULL,
    hienstk               int           NOT NULL,
    hientenbanhang        int           NOT NULL,
    hiententhutruong      int           NOT NULL,
    trukhohang            int           NOT NULL,
    trukhohd              int           NOT NULL,
    nhapsolo              int           NOT NULL,
    nhaphandung           int           NOT NULL,
    chophepnhapngay       int           NOT NULL,
    nhapgia               int           NOT NULL,
    dangnhap              int           NOT NULL,
    tinhsolamtron         int           NOT NULL,
    tinhgiaxuat           int           NOT NULL,
    rangbuottienmat       int           NOT NULL,
    sdhddt                int           NOT NULL
);
GO

-- Slip print (rpPhieuXuatA5TL): names fixed by the report's columns and bindings; the report
-- numbers the lines with a running sum of stt, so each line gives 1.
CREATE VIEW dbo.vPhieuXuat AS
SELECT px.id, px.sophieu AS [Số phiếu], px.ngaylap AS [Ngày lập], kh.tenkh AS [Đơn vị], kh.mst,
       kh.diachi AS [Địa chỉ], kh.stk AS [Số TK], px.tongtien AS [Tổng tiền], ct.mamh AS [Mã MH],
       mh.tenmh AS [Tên MH], ct.dvt AS [ĐVT], ct.sl, ct.km AS [KM], ct.dg AS [Đơn giá],
       ct.tt AS [Thành tiền], 1 AS stt
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_khachhang AS kh ON kh.makh = px.makh
INNER JOIN dbo.tbl_ctpxuat   AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang   AS mh ON mh.mamh = ct.mamh;
GO

-- The statistics views are read by column position (frmThongKeXuat, frmThongKeGiaoHang) and
-- filtered on [Ngày lập], [Tháng], [Năm] and [Mã KH] or [Mã xe].
CREATE VIEW dbo.vThongKeXuatPhieu AS
SELECT px.sophieu AS [Số phiếu], px.ngaylap AS [Ngày lập], px.makh AS [Mã KH], kh.tenkh AS [Tên khách hàng],
       kh.diachi AS [Địa chỉ], px.httt AS [Hình thức TT], px.tongtien AS [Tổng tiền],
       px.thang AS [Tháng], px.nam AS [Năm], px.id
FROM dbo.tbl_phieuxuat AS px INNER JOIN dbo.tbl_khachhang AS kh ON kh.makh = px.makh;
GO

CREATE VIEW dbo.vThongKeXuatGroupPhieu AS
SELECT px.sophieu AS [Số phiếu], ct.mamh AS [Mã hàng], mh.tenmh AS [Tên hàng], ct.dvt AS [ĐVT],
       ct.sl AS [SL], ct.dg AS [ĐG], ct.tt AS [Tổng tiền], px.thang AS [Tháng], px.nam AS [Năm],
       px.id, px.ngaylap AS [Ngày lập], px.makh AS [Mã KH]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_ctpxuat AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang AS mh ON mh.mamh = ct.mamh;
GO

CREATE VIEW dbo.vThongKeXuatGroupKhachHang AS
SELECT px.makh AS [Mã KH], kh.tenkh AS [Tên khách hàng], kh.diachi AS [Địa chỉ], kh.dienthoai AS [Điện thoại],
       ct.mamh AS [Mã hàng], mh.tenmh AS [Tên hàng], ct.dvt AS [ĐVT], ct.sl AS [SL], ct.dg AS [ĐG],
       ct.tt AS [Tổng tiền], px.thang AS [Tháng], px.nam AS [Năm], px.id, px.ngaylap AS [Ngày lập]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_khachhang AS kh ON kh.makh = px.makh
INNER JOIN dbo.tbl_ctpxuat   AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang   AS mh ON mh.mamh = ct.mamh;
GO

CREATE VIEW dbo.vThongKeXuatChiTiet AS
SELECT ct.mamh AS [Mã hàng], mh.tenmh AS [Tên hàng], ct.dvt AS [ĐVT], ct.sl AS [SL], ct.dg AS [ĐG],
       ct.tt AS [Tổng tiền], px.thang AS [Tháng], px.nam AS [Năm], px.ngaylap AS [Ngày lập], px.makh AS [Mã KH]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_ctpxuat AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang AS mh ON mh.mamh = ct.mamh;
GO

CREATE VIEW dbo.vThongKeGiaoHangPhieu AS
SELECT px.sophieu AS [Số phiếu], px.ngaylap AS [Ngày lập], xt.tenxe + ': ' + xt.bienso AS [Xe tải],
       px.sochuyen AS [Chuyến], kh.tenkh AS [Tên khách hàng], px.tongtien AS [Tổng tiền],
       px.thang AS [Tháng], px.nam AS [Năm], px.maxe AS [Mã xe]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_khachhang AS kh ON kh.makh = px.makh
INNER JOIN dbo.tbl_xetai     AS xt ON xt.maxe = px.maxe;
GO

CREATE VIEW dbo.vThongKeGiaoHangGroupPhieu AS
SELECT px.sophieu AS [Số phiếu], px.ngaylap AS [Ngày lập], xt.tenxe + ': ' + xt.bienso AS [Xe tải],
       mh.tenmh AS [Tên hàng], ct.dvt AS [ĐVT], ct.sl AS [SL], ct.dg AS [ĐG], ct.tt AS [Tổng tiền],
       px.thang AS [Tháng], px.nam AS [Năm], px.maxe AS [Mã xe]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_xetai   AS xt ON xt.maxe = px.maxe
INNER JOIN dbo.tbl_ctpxuat AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang AS mh ON mh.mamh = ct.mamh;
GO

CREATE VIEW dbo.vThongKeGiaoHangGroupXeTai AS
SELECT xt.tenxe + ': ' + xt.bienso AS [Xe tải], ct.mamh AS [Mã hàng], mh.tenmh AS [Tên hàng], ct.dvt AS [ĐVT],
       ct.sl AS [SL], ct.dg AS [ĐG], ct.tt AS [Tổng tiền], px.sophieu AS [Số phiếu],
       px.ngaylap AS [Ngày lập], px.thang AS [Tháng], px.nam AS [Năm], px.maxe AS [Mã xe]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_xetai   AS xt ON xt.maxe = px.maxe
INNER JOIN dbo.tbl_ctpxuat AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang AS mh ON mh.mamh = ct.mamh;
GO

CREATE VIEW dbo.vThongKeGiaoHangChiTiet AS
SELECT ct.mamh AS [Mã hàng], mh.tenmh AS [Tên hàng], ct.dvt AS [ĐVT],
       CASE WHEN ct.km = 0 THEN ct.sl ELSE 0 END AS [SL],
       CASE WHEN ct.km = 1 THEN ct.sl ELSE 0 END AS [KM],
       ct.tt AS [Tổng tiền], px.ngaylap AS [Ngày lập], px.thang AS [Tháng], px.nam AS [Năm], px.maxe AS [Mã xe]
FROM dbo.tbl_phieuxuat AS px
INNER JOIN dbo.tbl_ctpxuat AS ct ON ct.id = px.id
INNER JOIN dbo.tbl_mathang AS mh ON mh.mamh = ct.mamh;
GO
