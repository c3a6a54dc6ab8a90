Partial Class frm3012名簿一連
    Inherits System.Windows.Forms.Form

    Friend WithEvents GcShortcut1 As GrapeCity.Win.Editors.GcShortcut
    Public WithEvents _opt_状態_1 As System.Windows.Forms.RadioButton
    Public WithEvents _opt_状態_0 As System.Windows.Forms.RadioButton
    Public WithEvents _opt_状態_2 As System.Windows.Forms.RadioButton
    Friend WithEvents 選択 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents 団員番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents カナ氏名 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 所属 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents メモ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内部番号 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
