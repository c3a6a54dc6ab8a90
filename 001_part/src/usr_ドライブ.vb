' Lets the user pick a removable drive and query it. UserControl_Initialize fills the combo box
' with removable drive letters from a Scripting FileSystemObject, and selecting an item sets the
' shared fobjDrive through GetDrive. The read-only properties then report that drive's selection,
' readiness, size, free space and writability. Each property returns its default when nothing is
' selected, and the query properties show a wait cursor while they run.
Imports System.ComponentModel
Imports System.ComponentModel.Design

Imports Scripting
Imports System.Windows.Forms

Friend Class usr_ドライブ
	Inherits System.Windows.Forms.UserControl
    Private fobjFileSystem As New FileSystemObject
    Private fcolDrives As Drives
    ''' <summary>
    ''' The drive object the properties read; it follows the combo selection.
    ''' </summary>
    Private fobjDrive As Drive

	Private Sub cbo_ドライブ_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cbo_ドライブ.SelectedIndexChanged
		
		Try
            ' The combo text has the form "E:", which GetDrive accepts as a drive specification.
            fobjDrive = fobjFileSystem.GetDrive(cbo_ドライブ.Text)
        Catch ex As System.Exception
            Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
        End Try
	End Sub

	Private Sub UserControl_Initialize()
		
        Try
			
			'ドライブコレクションを取得
            fcolDrives = fobjFileSystem.Drives
			
			'ドライブ一覧を作成
            'Removable型のドライブのみ対象(0:Unknown, 1:Removable,2:Fixed, 3:Network, 4:CD-ROM, 5:RAMDisk)
            For Each fobjDrive In fcolDrives
				' The loop uses fobjDrive as its variable, so afterwards it holds the last
				' enumerated drive until the selection change below replaces it.
				With fobjDrive
                    If .DriveType = DriveTypeConst.Removable Then cbo_ドライブ.Items.Add(.DriveLetter & ":")
				End With
            Next fobjDrive
			
			
			'初期処理
			With cbo_ドライブ
                If .Items.Count > 0 Then
                    ' Moving the index from -1 to 0 raises SelectedIndexChanged, which points
                    ' fobjDrive at the first listed drive; with no removable drives the box is
                    ' disabled and the properties keep returning defaults.
                    .SelectedIndex = 0
                Else
                    .Enabled = False
                End If
			End With
        Catch ex As System.Exception
            Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
        End Try
	End Sub
	
   
	
	Private Sub usr_ドライブ_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		Try
			' Keeps the control exactly the size of its combo box.
			Me.Height = cbo_ドライブ.Height
			Me.Width = cbo_ドライブ.Width
        Catch ex As System.Exception
            Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
        End Try
	End Sub
	
	
    Public ReadOnly Property pstr選択ドライブ() As String

        Get
            Dim str選択ドライブ As String = ""
            
			Try
                With cbo_ドライブ
                    If .SelectedIndex <> -1 Then str選択ドライブ = .Text
                End With
            Catch ex As System.Exception
                Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
            End Try
			
			pstr選択ドライブ = str選択ドライブ
			
		End Get
	End Property
	
    Public ReadOnly Property pblnドライブ準備() As Boolean
        Get
            Dim blnドライブ準備 As Boolean
            Dim msPointer As Cursor = Cursors.Default
            
			Try
                msPointer = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                With cbo_ドライブ
                    ' Exit Property returns the property's implicit value, still False here, not
                    ' the local variable; the Finally block restores the cursor again.
                    If .SelectedIndex = -1 Then
                        blnドライブ準備 = False
                        Cursor.Current = msPointer
                        Exit Property
                    End If
                    ' IsReady is False for a removable drive with no media inserted.
                    blnドライブ準備 = fobjDrive.IsReady
                End With
			Catch ex As System.Exception
                Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
            Finally
                Cursor.Current = msPointer
			End Try
			
			pblnドライブ準備 = blnドライブ準備
			
		End Get
	End Property
	
    Public ReadOnly Property plngドライブ容量() As Long
		
		Get
            Dim lngドライブ容量 As Long
            Dim msPointer As Cursor = Cursors.Default
            
			Try
                msPointer = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                With cbo_ドライブ
                    If .SelectedIndex = -1 Then
                        lngドライブ容量 = 0
                        Cursor.Current = msPointer
                        Exit Property
                    End If
                    ' The size comes from the FileSystemObject in bytes; on an exception the error
                    ' is reported and 0 is returned.
                    lngドライブ容量 = fobjDrive.TotalSize
                End With
			Catch ex As System.Exception
                Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
            Finally
                Cursor.Current = msPointer
			End Try
			
            plngドライブ容量 = lngドライブ容量
			
		End Get
	End Property
	
	
    Public ReadOnly Property plng空き容量() As Long
		
		Get
            Dim lng空き容量 As Long
            Dim msPointer As Cursor = Cursors.Default
            
			Try
                msPointer = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                With cbo_ドライブ
                    If .SelectedIndex = -1 Then
                        lng空き容量 = 0
                        Cursor.Current = msPointer
                        Exit Property
                    End If
                    lng空き容量 = fobjDrive.FreeSpace
                End With
			Catch ex As System.Exception
                Call gs_システムエラー処理("usr_ドライブ", ex.TargetSite.Name, False, "")
            Finally
                Cursor.Current = msPointer
			End Try
			
            plng空き容量 = lng空き容量
			
		End Get
	End Property
	
    Public ReadOnly Property pbln書き込み可能() As Boolean
        Get
            Dim bln書き込み可能 As Boolean
            Dim msPointer As Cursor = Cursors.Default
            Dim objFile As Integer
            
			Try
                msPointer = Cursor.Current
                Cursor.Current = Cursors.WaitCursor
                With cbo_ドライブ
                    If .SelectedIndex = -1 Then
                        bln書き込み可能 = False
                        Cursor.Current = msPointer
                        Exit Property
                    End If
                    ' Writability is tested by creating, closing and deleting TEMP.tmp at the
                    ' drive root, so an existing file of that name there is overwritten and
                    ' removed.
                    objFile = FreeFile()
                    FileOpen(objFile, .Text & "\" & "TEMP.tmp", OpenMode.Output)
                    FileClose(objFile)
                    Kill(.Text & "\" & "TEMP.tmp")
                    bln書き込み可能 = True
                End With
            Catch ex As System.Exception
                '書き込み不能(ドライブ保護など)
                If Err.Number = 70 = True Then
                    ' Runtime error 70, permission denied, as on write-protected media, returns
                    ' False; any other failure also leaves the result False after Finally resets
                    ' the cursor.
                    bln書き込み可能 = False
                    Cursor.Current = msPointer
                    Exit Property
                End If
            Finally
                Cursor.Current = msPointer
            End Try

            pbln書き込み可能 = bln書き込み可能

        End Get
    End Property
End Class
