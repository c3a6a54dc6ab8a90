Option Strict Off
Option Explicit On

''' <summary>
''' 差額請求（frm4040請求差額）で出力する帳票の種別。値は ReportController.Preview が Report.dll へ渡す
''' gnumReportType の値で、frm4040 が作る T_請求書・T_個人別調書団員/勤務/除算 をそのまま使う帳票を指す。
''' 差額支給決定通知書は請求書（差額請求フラグ付き）、内部振替額決定通知書は請求団体と調書証明団体が
''' 異なる場合の請求書組合、個人別退職報償金調書は個人別調書。
''' </summary>
Public Enum gp_ReportEnum
    p4030_差額支給決定通知書 = gnumReportType.請求書
    p4040_内部振替額決定通知書 = gnumReportType.請求書組合
    p3010_個人別退職報償金調書 = gnumReportType.個人別調書
End Enum
