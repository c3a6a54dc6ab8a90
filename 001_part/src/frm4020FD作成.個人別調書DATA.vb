Imports GrapeCity.Win.Editors

Partial Friend Class frm4020FD作成
    Inherits System.Windows.Forms.Form
#Region "個人別調書DATAのTYPE定義"

    Private Partial Structure 個人別調書_DATA
        ''' <summary>
        ''' Fields are laid out in declaration order with no gaps, so each field's offset is the sum
        ''' of the widths declared above it. Moving, inserting or resizing any field shifts every
        ''' later offset and changes the 734-character total. 請求書番号 occupies offsets 0 to 5.
        ''' Declared without bounds, each array is Nothing in a new instance until code assigns an
        ''' array of the declared width.
        ''' </summary>
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 請求書番号() As Char
        ''' <summary>
        ''' The VBFixedString width and the MarshalAs SizeConst on each line carry the same number,
        ''' here 2. Any width change has to update both, or the two declared lengths disagree.
        ''' 団員総ページ sits at offsets 6 to 7.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 団員総ページ() As Char
        ''' <summary>
        ''' 団員ページ sits at offsets 8 to 9, right after 団員総ページ. Because the widths match, a value that
        ''' fits one fits the other.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 団員ページ() As Char
        ''' <summary>
        ''' 通しページ is four characters wide at offsets 10 to 13. In decimal digits it can reach 9999,
        ''' while the two page fields before it stop at 99.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 通しページ() As Char
        ''' <summary>
        ''' 団体名 spans offsets 14 to 38. The marshaled layout reserves exactly 25 characters, so
        ''' longer text has to be cut and shorter text filled out to that width before the record is
        ''' copied.
        ''' </summary>
        <VBFixedString(25), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=25)> Public 団体名() As Char
        ''' <summary>
        ''' 消防団名 spans offsets 39 to 53, fifteen characters, which is the same width as 金融機関名称, 支店名称
        ''' and 口座名義人名 in the bank block.
        ''' </summary>
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 消防団名() As Char
        ''' <summary>
        ''' 所属 spans offsets 54 to 63. It is ten characters wide, like every 準則外階級名n and 除算理由名n
        ''' field.
        ''' </summary>
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 所属() As Char
        ''' <summary>
        ''' 氏名カナ spans offsets 64 to 88 and is 25 characters wide, almost twice the 13 characters
        ''' given to 氏名漢字 just below it.
        ''' </summary>
        <VBFixedString(25), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=25)> Public 氏名カナ() As Char
        ''' <summary>
        ''' 氏名漢字 spans offsets 89 to 101. 団員遺族代表者名 near the end of the record has the same
        ''' 13-character width, so a name that fits one field also fits the other.
        ''' </summary>
        <VBFixedString(13), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=13)> Public 氏名漢字() As Char
        ''' <summary>
        ''' 生年月日 spans offsets 102 to 109. It has the same eight-character width as 退職年月日, 直近退職年月日,
        ''' 請求年月日 and every 自/至 period field, so a value formatted for one of them fits any of them.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 生年月日() As Char
        ''' <summary>
        ''' 退職年度 spans offsets 110 to 113. It is four characters wide, half the width of the
        ''' eight-character fields on either side.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 退職年度() As Char
        ''' <summary>
        ''' 退職年月日 spans offsets 114 to 121.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 退職年月日() As Char
        ''' <summary>
        ''' 直近退職年月日 spans offsets 122 to 129 and follows 退職年月日 directly with nothing between them,
        ''' so both dates can be read as one 16-character run starting at 114.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 直近退職年月日() As Char
        ''' <summary>
        ''' 請求基礎階級コード sits alone at offset 130. It is one character wide, like each 基礎階級コードn in the
        ''' service groups, so a code taken from one fits the other.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 請求基礎階級コード() As Char
        ''' <summary>
        ''' Year and month counts are two characters wide, so in decimal digits a count can be at
        ''' most 99. The same holds for every 勤務年数, 勤務月数, 除算年数 and 除算月数 field and for their totals.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 請求基礎勤務年数() As Char
        ''' <summary>
        ''' 請求基礎勤務月数 sits at offsets 133 to 134, after 請求基礎勤務年数 at 131 to 132. 請求額 follows at 135 to
        ''' 138.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 請求基礎勤務月数() As Char
        ''' <summary>
        ''' 請求額, 既支給額 and 差額金額 are all four characters wide, so they share one range. A difference
        ''' that needs more digits than the claim amount cannot be stored either.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 請求額() As Char
        ''' <summary>
        ''' 請求年月日 spans offsets 139 to 146 and ends just before 号. The offset of 号 follows from the
        ''' widths above: 6+2+2+4+25+15+10+25+13+8+4+8+8+1+2+2+4+8 = 147.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 請求年月日() As Char

        ''' <summary>
        ''' The block from 号 through 差額金額 starts at offset 147, counted from zero.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 号() As Char
        ''' <summary>
        ''' 続柄コード1 sits at offset 148, and its name 続柄氏名1 follows at 149 to 153. Each code and name
        ''' pair takes 6 characters, so only two pairs fit in the record.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 続柄コード1() As Char
        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 続柄氏名1() As Char
        ''' <summary>
        ''' 続柄コード2 sits at offset 154, six after 続柄コード1. 続柄氏名2 follows at 155 to 159.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 続柄コード2() As Char
        <VBFixedString(5), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public 続柄氏名2() As Char
        ''' <summary>
        ''' 差額請求フラグ is one character wide at offset 160, placed between the relation pairs and the
        ''' two amount fields.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 差額請求フラグ() As Char
        ''' <summary>
        ''' 既支給額 spans offsets 161 to 164.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 既支給額() As Char
        ''' <summary>
        ''' 差額金額 spans offsets 165 to 168. The block from 号 adds up to 1+6+6+1+4+4 = 22 characters,
        ''' and 147 + 22 = 169, which is where the first service group begins.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 差額金額() As Char
        ''' <summary>
        ''' Each group from 再入団フラグn through 勤務月数n is 33 characters wide, and the eight groups are
        ''' contiguous. Group n starts at offset 169 + 33 × (n − 1). For example, group 8 starts at
        ''' 169 + 231 = 400 and ends at 432. The record has room for eight service periods and no
        ''' more.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ1() As Char
        ''' <summary>
        ''' Offsets inside each service group, relative to its 再入団フラグ: 自勤務期間 +1..+8, 至勤務期間 +9..+16,
        ''' 基礎階級コード +17, 準則外階級チェック +18, 準則外階級名 +19..+28, 勤務年数 +29..+30, 勤務月数 +31..+32. For group 1,
        ''' 自勤務期間1 spans offsets 170 to 177.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間1() As Char
        ''' <summary>
        ''' 至勤務期間1 spans offsets 178 to 185, immediately after 自勤務期間1, so the two ends of a period
        ''' sit in one 16-character run.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間1() As Char
        ''' <summary>
        ''' 基礎階級コード1 sits at offset 186.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード1() As Char
        ''' <summary>
        ''' 準則外階級チェック1 sits at offset 187, directly before the ten-character 準則外階級名1 at 188 to 197.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック1() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名1() As Char
        ''' <summary>
        ''' 勤務年数1 spans offsets 198 to 199 and 勤務月数1 spans 200 to 201. Group 1 ends at 201, and
        ''' 再入団フラグ2 starts at 202 = 169 + 33.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数1() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数1() As Char
        ''' <summary>
        ''' Group 2 starts at offset 202. Its 自勤務期間2 spans 203 to 210 and its 勤務月数2 spans 233 to
        ''' 234, using the relative offsets listed for group 1.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ2() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間2() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間2() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード2() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック2() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名2() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数2() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数2() As Char
        ''' <summary>
        ''' Group 3 starts at offset 235 = 169 + 66, so 勤務年数3 spans 264 to 265.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ3() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間3() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間3() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード3() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック3() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名3() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数3() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数3() As Char
        ''' <summary>
        ''' Group 4 starts at offset 268 = 169 + 99, so 準則外階級名4 spans 287 to 296.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ4() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間4() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間4() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード4() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック4() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名4() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数4() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数4() As Char
        ''' <summary>
        ''' Group 5 starts at offset 301 = 169 + 132, so 至勤務期間5 spans 310 to 317.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ5() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間5() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間5() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード5() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック5() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名5() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数5() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数5() As Char
        ''' <summary>
        ''' Group 6 starts at offset 334 = 169 + 165, so 基礎階級コード6 sits at 351.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ6() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間6() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間6() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード6() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック6() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名6() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数6() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数6() As Char
        ''' <summary>
        ''' Group 7 starts at offset 367 = 169 + 198, so 勤務月数7 spans 398 to 399, just before group
        ''' 8.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ7() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間7() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間7() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード7() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック7() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名7() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数7() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数7() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 再入団フラグ8() As Char
        ''' <summary>
        ''' 自勤務期間8 spans offsets 401 to 408 and 至勤務期間8 spans 409 to 416, from the relative offsets
        ''' +1 and +9.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自勤務期間8() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至勤務期間8() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 基礎階級コード8() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 準則外階級チェック8() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 準則外階級名8() As Char
        ''' <summary>
        ''' 勤務年数8 spans offsets 429 to 430 (400 + 29), and 勤務月数8 spans 431 to 432, the last
        ''' characters of the service groups.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数8() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数8() As Char

        ''' <summary>
        ''' The service totals follow the eighth group directly, at offsets 433 to 436.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務年数計() As Char
        ''' <summary>
        ''' 勤務月数計 spans offsets 435 to 436. The structure holds only characters, so nothing here
        ''' checks that the totals match the eight groups. Any such rule has to be kept by the code
        ''' that fills the record.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 勤務月数計() As Char

        ''' <summary>
        ''' Each deduction group from 自除算期間n through 除算月数n is 31 characters wide. Group n starts at
        ''' offset 437 + 31 × (n − 1), so group 4 runs from 530 to 560. Only four deduction periods
        ''' fit.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自除算期間1() As Char
        ''' <summary>
        ''' Offsets inside each deduction group, relative to its 自除算期間: 至除算期間 +8..+15, 除算理由コード +16,
        ''' 除算理由名 +17..+26, 除算年数 +27..+28, 除算月数 +29..+30. 至除算期間1 spans 445 to 452.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至除算期間1() As Char
        ''' <summary>
        ''' 除算理由コード1 sits at offset 453. 除算理由名1 follows at 454 to 463 and has the same ten-character
        ''' width as 準則外階級名n.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 除算理由コード1() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 除算理由名1() As Char
        ''' <summary>
        ''' 除算年数1 spans offsets 464 to 465 and 除算月数1 spans 466 to 467. Group 2 begins at 468 = 437 +
        ''' 31.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算年数1() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算月数1() As Char
        ''' <summary>
        ''' Deduction group 2 starts at offset 468, so its 除算理由コード2 sits at 484.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自除算期間2() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至除算期間2() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 除算理由コード2() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 除算理由名2() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算年数2() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算月数2() As Char
        ''' <summary>
        ''' Deduction group 3 starts at offset 499 = 437 + 62, so 除算年数3 spans 526 to 527.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自除算期間3() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至除算期間3() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 除算理由コード3() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 除算理由名3() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算年数3() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算月数3() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 自除算期間4() As Char
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 至除算期間4() As Char
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 除算理由コード4() As Char
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 除算理由名4() As Char
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算年数4() As Char
        ''' <summary>
        ''' 除算月数4 spans offsets 559 to 560 (530 + 29), which closes the last deduction group.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算月数4() As Char

        ''' <summary>
        ''' The deduction totals occupy offsets 561 to 564, right after the fourth deduction group.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算年数計() As Char
        ''' <summary>
        ''' 除算月数計 spans offsets 563 to 564. The bank block follows at 565 with nothing between.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 除算月数計() As Char

        ''' <summary>
        ''' The bank account block is 60 characters wide and starts at offset 565. Codes and names
        ''' sit side by side, so a code and its name can be changed independently without moving
        ''' other fields.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 金融機関コード() As Char
        ''' <summary>
        ''' 金融機関名称 spans offsets 569 to 583, after the four-character 金融機関コード at 565 to 568.
        ''' </summary>
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 金融機関名称() As Char
        ''' <summary>
        ''' 支店コード is three characters wide at 584 to 586. 支店名称 follows at 587 to 601.
        ''' </summary>
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 支店コード() As Char
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 支店名称() As Char
        ''' <summary>
        ''' 預金種目 is a single character at offset 602.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 預金種目() As Char
        ''' <summary>
        ''' 口座番号 spans offsets 603 to 609, seven characters.
        ''' </summary>
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 口座番号() As Char
        ''' <summary>
        ''' 口座名義人名 spans offsets 610 to 624, the last field of the bank block: 565 + 60 − 1 = 624.
        ''' </summary>
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 口座名義人名() As Char

        ''' <summary>
        ''' The address block starts at offset 625 and ends at 733, the last character of the
        ''' record. The member's postal code and two address lines come first. The 団員遺族 fields
        ''' follow in the same order, with the representative's name placed before that postal code.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 郵便番号() As Char
        ''' <summary>
        ''' 住所1 spans offsets 633 to 652, after the eight-character 郵便番号 at 625 to 632.
        ''' </summary>
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 住所1() As Char
        ''' <summary>
        ''' 住所2 spans offsets 653 to 672 and ends the member's own address.
        ''' </summary>
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 住所2() As Char
        ''' <summary>
        ''' 団員遺族代表者名 spans offsets 673 to 685, between the member's address and the 団員遺族 postal
        ''' code.
        ''' </summary>
        <VBFixedString(13), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=13)> Public 団員遺族代表者名() As Char
        ''' <summary>
        ''' 団員遺族郵便番号 spans offsets 686 to 693. It has the same width as 郵便番号, so one formatted
        ''' postal code fits either.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 団員遺族郵便番号() As Char
        ''' <summary>
        ''' 団員遺族住所1 spans offsets 694 to 713.
        ''' </summary>
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 団員遺族住所1() As Char
        ''' <summary>
        ''' 団員遺族住所2 spans offsets 714 to 733 and closes the record, giving 734 characters in all.
        ''' Any width change above alters that total, and the Length passed to RtlMoveMemory for a
        ''' whole-record copy has to change with it.
        ''' </summary>
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public 団員遺族住所2() As Char

        ''' <summary>
        ''' RtlMoveMemory copies Length bytes from the marshaled structure into the marshaled
        ''' string. A Declare statement defaults to Ansi, so Destination is passed as a
        ''' one-byte-per-character buffer sized from the string given. That string must already hold
        ''' at least Length characters, or the copy writes past the end of the buffer. To copy the
        ''' whole record, Length is 734, and Source is the structure marshaled with the one-byte
        ''' Char layout described above. Because both parameters are ByRef, the structure is
        ''' marshaled out before the call and the buffer is converted back to a String afterwards.
        ''' Declared Private inside the structure, it can be called only from code in 個人別調書_DATA.
        ''' </summary>
        Private Declare Sub RtlMoveMemory Lib "kernel32" (ByRef Destination As String, ByRef Source As 個人別調書_DATA, ByVal Length As Integer)

    End Structure
#End Region

End Class
