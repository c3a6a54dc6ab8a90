''' <summary>
''' Holds application-wide state as public module fields that any routine can read or overwrite.
''' This includes the selected brigade's name, code, file name and original database name, the
''' member being edited, mode flags, and service-period and deduction-period tables. Those tables
''' are indexed 0 to 33 and 0 to 49. Values stay until something assigns them again. It also defines
''' shared constants for the database file extensions and for the system-command values used to
''' disable a window's close button. Enumerations cover print mode, colours, deposit types, report
''' kinds and screen identifiers, plus a DAO engine reference that starts as Nothing.
''' </summary>
Friend Module bas共通変数
    Public gstr消防団名 As String               '消防団名
    Public gstr消防団コード As String           '消防団コード
    Public glng消防団数 As Integer              '消防団のコンボボックス数

    '基本情報・〜
    Public gstrファイル名 As String 'ファイル名

    Public gint画面名 As Short         '画面名
    Public gstrデータ名 As String      'データ名

    Public gstr内部番号 As String
    Public gstr検索カナ氏名 As String

    Public gstr自勤務年月日 As String  '特別区を辞める年月日
    Public gstr自除算年月日 As String  '特別区を辞める年月日

    Public gint明細番号 As Short       '行番号（位置）保存

    Public gint退職階級 As Short       '退職時の階級
    Public gint退職月数 As Short       '退職時の階級の在任月数

    Public gdte最終退職日 As Date      '前回、請求書を申請した時の日付
    Public gdte直近支給日 As Date      '0:団員全員この日付～
    Public gdte基準日 As Date          '基準日は、在勤期間の検索基準となっている、今の所、団員データの中で最もあたらしい退職日を使用している。

    Public gint勤続月数 As Short       '団員の総勤続月数

    Public gint帳票階級コード As Short

    Public gbln変更 As Boolean
    Public gbln個人新規 As Boolean
    Public gbln新規 As Boolean
    Public gbln退職 As Boolean
    Public gbln仮登録 As Boolean
    Public gbln勤務除算変更 As Boolean

    Public gbln使用区分フラグ As Boolean   '使用区分を利用するかどうかのフラグ

    Public gint勤務月数 As Short       '勤務月数
    Public gint除算月数 As Short       '除算月数

    '勤務年月日データ
    Public gint勤務階級コード(33) As Short      '復元用
    Public gdte勤務自勤務期間(33) As Date       '勤務の自期間
    Public gdte勤務至勤務期間(33) As Date       '勤務の至期間
    Public gbln勤務再入団フラグ(33) As Boolean  '再入団フラグ
    Public gbln勤務退職フラグ(33) As Boolean    '退職フラグ

    '除算の期間
    Public gdte除算自除算年月日(49) As Date     '除算の自期間
    Public gdte除算至除算年月日(49) As Date     '除算の至期間
    Public gint除算除算コード(49) As Short

    Public gbln一年未満フラグ As Boolean

    Public Const gstr暗号 As String = "kikin"
    Public gstr消防団DB名称 As String    'ファイル名とは違う元の名前 例：今出川のμ（ミュー）を大文字ΜにしてDB化している “東淀川” と “今出川” 標準の文字列操作では小文字に変換するので差が判らない（gstrファイル名とは異なる）

    Public Const gstr拡張子 As String = ".accdb"
    Public Const gstr拡張子_mdb As String = ".mdb"

    '閉じるボタン（WM_SYSCOMMAND の SC_CLOSE）の無効処理用
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_CLOSE As Integer = &HF060

    Public Enum gnum印刷区分
        プレビュー = 1
        印刷 = 2
    End Enum

    Public Enum gnum色
        初期 = &H8000000F
        赤 = &HFF
        白 = &H80000005
    End Enum

    Public Enum gstr預金種目コード
        普通 = 1
        当座 = 2
        貯蓄 = 4
        その他 = 9
    End Enum

    Public Enum gnum処理続行
        処理する = 1
        処理しない = 2
        処理不要 = 3
    End Enum

    Public Enum gnum帳票
        個人別消防団員名簿 = 1
        消防団員名簿 = 2
        個人別調書 = 3
        請求書 = 4
        請求書組合 = 5
        退職報償金請求内訳書 = 6
        退職報償者推せん名簿 = 7
        表彰別候補者一覧表 = 8
        消防団員表彰状況 = 9
        年齢別階級別消防団員数 = 10
        在職年数別消防団員数 = 11
        消防団員退職状況 = 12
        消防団員新任状況 = 13
        所属部門別職業調 = 14
        退職報償金一覧 = 15
        受給申告書 = 16
    End Enum

    Public Enum gnum画面名
        frm0010消防団選択 = 1
        frm7010退避復元 = 2
        frm9999パスワード = 3
    End Enum

    Public Enum gnumReportType
        個人別消防団員名簿 = 1
        個人別調書 = 2
        請求書 = 3
        請求書組合 = 4
        受給申告書 = 5
        退職報償金請求内訳書 = 6
        源泉徴収票 = 7
    End Enum

    Public Enum gnumエラー
        有 = -1
        無 = 0
    End Enum

    Public Dao共通 As Microsoft.Office.Interop.Access.Dao._DBEngine = Nothing

    Public gstrFormName As String
End Module
