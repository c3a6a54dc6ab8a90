Partial Class frm2010個人情報
    Inherits System.Windows.Forms.Form

    Public WithEvents cmd_メインメニュー As System.Windows.Forms.Button
    Public WithEvents cmd_印刷 As System.Windows.Forms.Button
    Public WithEvents fra_ボタン As System.Windows.Forms.Panel
    Public WithEvents _opt_勤務地_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt_勤務地_0 As System.Windows.Forms.RadioButton
    Public WithEvents imtxt_電話勤務 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents imtxt_勤務先名 As GrapeCity.Win.Editors.GcTextBox
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents fra_勤務先 As System.Windows.Forms.GroupBox
    Public WithEvents lbl_消防団名 As System.Windows.Forms.Label
    Public WithEvents lbl_システム名 As System.Windows.Forms.Label
    Public WithEvents lbl_処理名 As System.Windows.Forms.Label
    Public WithEvents lbl_メッセージ As System.Windows.Forms.Label
End Class
