Partial Class frm2020階級情報
    Inherits System.Windows.Forms.Form

    Public WithEvents _Label1_29 As System.Windows.Forms.Label
    Public WithEvents _Label1_32 As System.Windows.Forms.Label
    Public WithEvents _Label1_33 As System.Windows.Forms.Label
    Public WithEvents _Label1_34 As System.Windows.Forms.Label
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
End Class
