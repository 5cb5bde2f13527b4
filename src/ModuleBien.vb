''' <summary>
''' Global values shared by every form: the connection, the licence state, the session user, the
''' hand-over flags between forms and the ts_* settings loaded from tbl_confighethong.
''' </summary>
Public Module ModuleBien
    'Kết nối dữ liệu (connect.txt)
    Public servername As String
    Public databasename As String
    Public taikhoankn As String
    Public matkhaukn As String
    ''' <summary>
    ''' ReadConnect builds this from the four fields above. Every ClsDuLieu query opens its
    ''' connection with it.
    ''' </summary>
    Public connectstring As String

    'Bản quyền
    Public tenphanmem As String
    Public banquyen As Boolean
    Public loibanquyen As Boolean
    Public hetbanquyen As Boolean
    Public strloibanquyen As String
    Public loaibq As Integer
    Public songaysdpm As Integer
    Public unkey As String
    Public key As String = ""
    Public tenkh As String
    Public diachikh As String
    Public dienthoaikh As String
    Public dongformlogin As Boolean

    'Người dùng
    Public taikhoan As String
    ''' <summary>
    ''' The taikhoan field above is the account written into each tbl_nhatky row by GhiNhatKy and by
    ''' the settings log.
    ''' </summary>
    Public manvdn As String
    Public tennvdn As String

    'Chọn dữ liệu giữa các form
    Public bienchon As String
    Public bienchonloai As String
    Public cochon As Boolean
    Public maloaichon As String
    Public tenloaichon As String
    Public idchon As Integer
    Public thangchon As Integer
    Public namchon As Integer
    Public xuathdtudong As Boolean
    ''' <summary>
    ''' frmFlash shows this text, so callers must set it before frmFlash.Show.
    ''' </summary>
    Public nhanflash As String

    'Tham số hệ thống (tbl_confighethong)
    Public ts_tendonvi As String
    Public ts_diachidonvi As String
    Public ts_dienthoaidv As String
    Public ts_diadanh As String
    Public ts_mstdv As String
    Public ts_stkdv As String
    Public ts_tenbanhang As String
    Public ts_tenthutruong As String
    Public ts_taikhoanhd As String
    ''' <summary>
    ''' Both password settings hold the Base64 output of ClsDuLieu.Encrypt, never the typed text.
    ''' </summary>
    Public ts_matkhauhd As String
    Public ts_taikhoanph As String
    Public ts_matkhauph As String
    Public ts_servicepublish As String
    Public ts_serviceprotalcal As String
    Public ts_servicebusiness As String
    Public ts_chukyso As String
    Public ts_mauhd As String
    Public ts_khhd As String
    Public ts_pathbackground As String
    Public ts_fontName As String
    Public ts_fontsize As Single
    Public ts_fontNamerp As String
    Public ts_fontsizerp As Single
    Public ts_pathlogo As String
    ''' <summary>
    ''' Without a config row, these colours default to LightYellow and LightSkyBlue.
    ''' </summary>
    Public ts_colorText As Color
    Public ts_colorGrid As Color
    Public ts_phantramviewrp As Integer
    Public ts_sole As Integer
    ''' <summary>
    ''' NextIdAuto pads item codes to this width. The settings form rejects values above 5, and the
    ''' default is 5.
    ''' </summary>
    Public ts_lenmamh As Integer
    Public ts_dinhdangvb As String
    Public ts_kieusort As String
    Public ts_pathsaoluu As String
    ''' <summary>
    ''' These flags hold CheckState values: 0 unchecked, 1 checked, 2 indeterminate. For
    ''' tinhsolamtron and tinhgiaxuat the settings form stores them inverted, with ticked saved as
    ''' 0.
    ''' </summary>
    Public ts_hienmasothue As Integer
    Public ts_hienstk As Integer
    Public ts_hientenbanhang As Integer
    Public ts_hiententhutruong As Integer
    Public ts_trukhohang As Integer
    Public ts_trukhohd As Integer
    Public ts_bbnhapsolo As Integer
    Public ts_bbnhaphandung As Integer
    Public ts_chopepnhapngay As Integer
    Public ts_nhapgia As Integer
    Public ts_dangnhap As Integer
    Public ts_tinhsolamtron As Integer
    Public ts_tinhgiaxuat As Integer
    Public ts_rangbuottienmat As Integer
    Public ts_sdhddt As Integer
    ''' <summary>
    ''' The settings form builds these only when a font name is chosen. Otherwise they keep their
    ''' previous value.
    ''' </summary>
    Public ts_myFont As Font
    Public ts_myFontrp As Font
End Module
