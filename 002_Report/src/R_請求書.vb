Imports GrapeCity.ActiveReports

''' <summary>
''' 退職報償金支払請求書 (report type 3), for a claim whose claiming body is also the body that certifies the
''' personal records (請求団体コード = 調書証明団体コード). It reads T_請求書 and lays out each row like its
''' sibling R_請求書組合, which is used when the two bodies differ: here the claim is addressed to the fund's
''' chairman, shows the claiming body's code and is signed by the claimant (no "様" after the name).
''' </summary>
Public Class R_請求書
    Inherits R_請求書組合

    Public Sub New(ByVal ds As DataSet, Optional ByVal strVer As String = "")
        MyBase.New(ds, strVer)
        With Me.Sections("Detail").Controls
            .Item("テキスト8").Visible = True           ' 消防団員等公務災害補償等共済基金理事長　様
            .Item("txt請求団体コード").Visible = True
            .Item("テキスト25").Visible = False         ' 様
        End With
    End Sub

End Class
