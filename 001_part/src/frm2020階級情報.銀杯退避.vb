' Saves the silver-cup date and grant category selected in two combo boxes into form fields,
' looking each selected index up in its own Hashtable of stored values.
Imports System.Data.SqlClient
Imports GrapeCity.Win.Editors

Partial Class frm2020階級情報
    Inherits System.Windows.Forms.Form

    Public WithEvents cbo_銀杯支給区分 As System.Windows.Forms.ComboBox
    Public WithEvents cbo_銀杯年月日 As System.Windows.Forms.ComboBox

	''２０１５／１２／１０　銀杯支給日・支給区分退避
	Dim fstr銀杯年月日 As String '銀杯年月日
	Dim fint銀杯支給区分 As String '銀杯支給区分
	Dim hash銀杯年月日 As Hashtable 'ハッシュ値銀杯年月日
	Dim hash銀杯支給区分 As Hashtable 'ハッシュ値銀杯支給区分


    Private Sub fs_銀杯情報退避()
        Try
            ' With no selection (-1), the field keeps its earlier saved value.
            If cbo_銀杯年月日.SelectedIndex <> -1 Then
                fstr銀杯年月日 = hash銀杯年月日.Item(cbo_銀杯年月日.SelectedIndex)
            End If
            If cbo_銀杯支給区分.SelectedIndex <> -1 Then
                fint銀杯支給区分 = hash銀杯支給区分.Item(cbo_銀杯支給区分.SelectedIndex)
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

End Class
