''' <summary>
''' Holds the Japanese texts the application shows to users, as public string constants named GM
''' plus a four-digit code, grouped by purpose: confirmations, completions, progress notices,
''' faults, input checks, report titles, maintenance, claims, merging and code replacement. Because
''' they sit in a VB Module they are implicitly Shared and can be used anywhere in the project
''' without qualifying them. Many entries are sentence fragments that read correctly only when
''' joined, in the right order, with other constants or with runtime values such as counts, file
''' names, codes or versions. Const values are fixed at compile time, so editing a text takes a
''' rebuild of everything that uses it.
''' </summary>
Module bas共通メッセージ

    ''' <summary>
    ''' Holds the system's own name rather than a message; code 0000 stands apart from the numbered
    ''' groups below.
    ''' </summary>
    Public Const GM0000 As String = "新退職報償金システム"

    '*** メッセージコード GM0000番台(処理系) ***
    Public Const GM0101 As String = "登録してもよろしいですか？"
    Public Const GM0102 As String = "削除してもよろしいですか？"
    Public Const GM0103 As String = "処理を開始してもよろしいですか？"
    Public Const GM0104 As String = "印刷してもよろしいですか？"
    ''' <summary>
    ''' Asks whether it is fine NOT to register the current edits, so agreeing means the edits are
    ''' discarded.
    ''' </summary>
    Public Const GM0105 As String = "現在の変更内容を登録しなくてもよろしいですか？"
    Public Const GM0106 As String = "仮登録してもよろしいですか？"
    Public Const GM0107 As String = "計算してもよろしいですか？"
    Public Const GM0108 As String = "ファイル出力してもよろしいですか？"

    '*** メッセージコード GM0200番台(完了系) ***
    Public Const GM0201 As String = "登録しました。"
    Public Const GM0202 As String = "削除しました。"
    Public Const GM0203 As String = "処理が終了しました。"
    ''' <summary>
    ''' Ends with a space, and GM0205 begins with the counter word, so a count belongs between them:
    ''' with 12 hits the joined text reads 検索件数 12件です。
    ''' </summary>
    Public Const GM0204 As String = "検索件数 "
    Public Const GM0205 As String = "件です。"
    ''' <summary>
    ''' Ends with a space and carries no counter word, so a count and a closing suffix must follow
    ''' before it forms a sentence.
    ''' </summary>
    Public Const GM0206 As String = "処理不能件数 "
    Public Const GM0207 As String = "仮登録しました。"
    Public Const GM0208 As String = "計算しました。"

    '*** メッセージコード GM0200番台(処理中) ***
    Public Const GM0209 As String = "検索中です。しばらくお待ち下さい。（時間がかかる場合があります）"
    Public Const GM0210 As String = "処理中です。お待ち下さい。"
    ''' <summary>
    ''' Starts with the counter word 件目, so the current item number must come first: for the fifth
    ''' record it reads 5件目を処理中です。お待ち下さい。
    ''' </summary>
    Public Const GM0211 As String = "件目を処理中です。お待ち下さい。"
    Public Const GM0212 As String = "対象件数は0件です。"
    ''' <summary>
    ''' The trailing ellipsis and space leave room for progress text appended after it.
    ''' </summary>
    Public Const GM0213 As String = "ファイル取込中です。しばらくお待ち下さい。･･･ "
    Public Const GM0214 As String = "ファイル取込を完了しました。"

    '*** メッセージコード GM0800番台(その他) ***
    Public Const GM0800 As String = "≪≪ 画面のハードコピー、又は、メモをお取り下さい。≫≫"
    ''' <summary>
    ''' Ends with "Ver", so the database's version value has to be appended directly after it.
    ''' </summary>
    Public Const GM0804 As String = "当消防団のaccdbはVer"
    Public Const GM0805 As String = "これからバージョンアップ処理を行います。"
    Public Const GM0806 As String = "よろしいですか？"
    Public Const GM0807 As String = "尚、accdbのバックアップファイルは処理中、下記の名称・場所に自動作成します。"
    ''' <summary>
    ''' A label only; the backup file's path has to follow it.
    ''' </summary>
    Public Const GM0808 As String = "バックアップファイル："
    ''' <summary>
    ''' GM0809 to GM0816 split one notice about deleted rank codes across several lines. GM0816
    ''' ("please refer to") needs the location of the details placed in front of it.
    ''' </summary>
    Public Const GM0809 As String = "使用中の階級コードが削除されています。"
    Public Const GM0810 As String = "この為、そのコードを使用している団員の階級情報を表示できません。"
    Public Const GM0811 As String = "該当の階級コードを表示しますのでメモを取り、"
    Public Const GM0812 As String = "この後、階級コードを再登録して下さい。"
    Public Const GM0813 As String = "尚、階級コードの登録は、基本設定サブメニューで「階級コード」を"
    Public Const GM0814 As String = "選択して下さい。各団員の階級情報は修正不要です。"
    Public Const GM0815 As String = "また、該当の階級コードと団員の情報は"
    Public Const GM0816 As String = "を参照して下さい。"
    Public Const GM0817 As String = "勤務期間と除算期間の登録に矛盾のあるデータが存在します。"
    Public Const GM0818 As String = "このままでは、以後正常に使用できません。"
    Public Const GM0819 As String = "下記のファイルを消防基金宛てに御送付下さい。"
    ''' <summary>
    ''' The trailing spaces here and in GM0821 separate these step names from whatever text is
    ''' appended.
    ''' </summary>
    Public Const GM0820 As String = "ファイルのバージョンアップ "
    Public Const GM0821 As String = "データの整合性チェック "
    ''' <summary>
    ''' Ends in "但し、" (however) and a space, so a continuation must follow.
    ''' </summary>
    Public Const GM0822 As String = "復元処理は終了しました。但し、 "
    ''' <summary>
    ''' Tells the user that choosing Cancel ends the whole system; if that behaviour changes, this
    ''' wording has to change with it.
    ''' </summary>
    Public Const GM0823 As String = "≪尚、「キャンセル」を選択した場合は、当システムを終了します。≫ "
    ''' <summary>
    ''' Begins with the particle の, so the name it refers to must come before it.
    ''' </summary>
    Public Const GM0824 As String = "の請求システムでは使用できません。"
    Public Const GM0825 As String = "使用したい場合は消防基金までご相談ください。"
    Public Const GM0826 As String = "このデータは現行バージョンでは使用できません。"
    Public Const GM0827 As String = "「旧バージョンデータの取込」からコンバートを実施してください。"
    Public Const GM0830 As String = "新退職報償金システムのインストール処理が不完全です。"
    ''' <summary>
    ''' GM0831 and GM0832 end with "ver", and GM0833 completes them, so a version value goes between
    ''' them. The relative paths are plain display text.
    ''' </summary>
    Public Const GM0831 As String = "二重インストール等の原因により、..\report\report.accdbがver"
    Public Const GM0832 As String = "二重インストール等の原因により、..\default\default.accdbがver"
    Public Const GM0833 As String = "版ではありません。"
    ''' <summary>
    ''' Ends with "Ver", and GM0835 completes the sentence, so the version to reinstall goes between
    ''' them.
    ''' </summary>
    Public Const GM0834 As String = "新退職報償金システムをすべてアンインストールし、Ver"
    Public Const GM0835 As String = "版を再インストールして下さい。"
    Public Const GM0839 As String = "..\report\report.accdbが存在しません。"
    Public Const GM0840 As String = "..\default\default.accdbが存在しません。"
    Public Const GM0850 As String = "ＤＢファイルが存在しません。"
    ''' <summary>
    ''' Written in half-width katakana. GM0860 to GM0863 form a block: a notice, a reminder about
    ''' external media, and two labels whose trailing spaces precede the file path and the password.
    ''' </summary>
    Public Const GM0860 As String = "退避ﾌｧｲﾙはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称･場所に作成されました。"
    Public Const GM0861 As String = "CD-ROM等外部ﾒﾃﾞｨｱへの書き込みは別途行ってください。"
    Public Const GM0862 As String = "退避ファイル： "
    ''' <summary>
    ''' Padded with a full-width and a half-width space so that its colon lines up with the one in
    ''' GM0862 when the two lines are stacked.
    ''' </summary>
    Public Const GM0863 As String = "パスワード　 ： "

    '*** メッセージコード GM0900番台(障害) ***
    Public Const GM0901 As String = "同時更新が行われた為、処理をキャンセルします。"
    Public Const GM0902 As String = "タイムオーバーが発生しました。"
    Public Const GM0903 As String = "印刷に失敗しました。"
    Public Const GM0904 As String = "設定ファイルが存在しません。"
    Public Const GM0905 As String = "二重起動が発生しました。"
    ''' <summary>
    ''' Asks the user to narrow the search range when the number of hits is too large.
    ''' </summary>
    Public Const GM0906 As String = "検索結果件数が多すぎます。範囲指定を狭めてください。"

    '*** メッセージコード GM0999番台(障害) ***
    Public Const GM0999 As String = "システム管理者に連絡して下さい。"

    '*** メッセージコード GM1000番台(入力) ***
    Public Const GM1001 As String = "行を選択して下さい。"
    Public Const GM1002 As String = "検索条件を1つ以上入力して下さい。"
    ''' <summary>
    ''' 至 marks the end of a range and 自 its start; the end must fall on or after the start.
    ''' </summary>
    Public Const GM1003 As String = "至年月日は、自年月日以降の日付を入力して下さい。"
    ''' <summary>
    ''' Adds a second rule to GM1003: both dates must lie in the same fiscal year.
    ''' </summary>
    Public Const GM1004 As String = "至年月日と自年月日は、同一年度内の日付を入力して下さい。"
    Public Const GM1005 As String = "入力必須項目です。入力して下さい。"
    Public Const GM1006 As String = "未入力です。入力して下さい。"
    Public Const GM1007 As String = "検索範囲が正しくありません。"
    Public Const GM1008 As String = "至団員番号は、自団員番号以降の番号を入力して下さい。"
    Public Const GM1009 As String = "至年度は、自年度以降の年度を入力して下さい。"
    Public Const GM1010 As String = "検索条件を入力して下さい。"
    ''' <summary>
    ''' GM1011 accepts an equal end value (以上), while GM1017 requires a strictly greater one. With
    ''' from 5 and to 5, the first rule holds and the second fails.
    ''' </summary>
    Public Const GM1011 As String = "至年数は、自年数以上の値を入力して下さい。"
    Public Const GM1012 As String = "階級を選択して下さい。"
    Public Const GM1013 As String = "表彰コードを登録して下さい。"
    Public Const GM1014 As String = "閉じるボタンは使用できません。"
    Public Const GM1015 As String = "団員番号が重複しています。変更して下さい。"
    ''' <summary>
    ''' The limit of 1500 people is written into the text, so a change to the limit needs this
    ''' string changed too.
    ''' </summary>
    Public Const GM1016 As String = "FD･CD作成請求人数は1500名以下にして下さい。"
    Public Const GM1017 As String = "至年数は、自年数より大きい値を入力して下さい。"
    Public Const GM1110 As String = "名義人名に不正な文字が存在します。修正して下さい。"

    '*** メッセージコード GM0300番台(帳票)
    Public Const GM0301 As String = "帳票番号が不正です。"
    Public Const GM0302 As String = "帳票ﾌｧｲﾙ名が不正です。"
    Public Const GM0303 As String = "指定された帳票ﾌｧｲﾙが存在しません。"
    Public Const GM0304 As String = "ﾌﾟﾚﾋﾞｭｰﾀｲﾄﾙが不正です。"
    Public Const GM0305 As String = "印刷区分が不正です。"

    '*** メッセージコード GM2000番台(確認) ***
    Public Const GM2001 As String = "消防団を選択して下さい。"
    Public Const GM2002 As String = "旧バージョンデータのコンバートに失敗しました。"
    Public Const GM2003 As String = "旧バージョンデータのコンバート処理が完了しました。"
    Public Const GM2004 As String = "取込対象外のファイルです。"
    Public Const GM2005 As String = "該当ファイルが存在しません。確認して下さい。"
    Public Const GM2006 As String = "選択されたファイルは取込可能なバージョンではありません。"
    Public Const GM2007 As String = "旧バージョンデータを取得することができませんでした。"
    Public Const GM2008 As String = "旧バージョンデータのテーブル数が不正です。"
    Public Const GM2009 As String = "同名のDBが存在する為、コンバートすることはできません。"
    Public Const GM2010 As String = "最適化中"
    Public Const GM2011 As String = "ｴﾗｰﾃﾞｰﾀがあるためｺﾝﾊﾞｰﾄできません。"
    Public Const GM2012 As String = "これは新システムのaccdbデータではありません"
    ''' <summary>
    ''' A statement rather than a question, so it gives the user no choice before the update.
    ''' </summary>
    Public Const GM2013 As String = "データベースが最新バージョンではありません。最新バージョンに更新します。"
    Public Const GM2100 As String = "カナ氏名が不正です。正しく入力して下さい。"
    Public Const GM2101 As String = "請求処理中の団員です。請求取消または次回請求後に削除して下さい。"

    '※summary 前画面で選択した団員の処理選択
    Public Const GM2201 As String = "選択団員番号の情報を全て削除してもよろしいですか？"
    ''' <summary>
    ''' Warns that the chosen member number is already in use and asks whether to continue anyway.
    ''' </summary>
    Public Const GM2202 As String = "指定された団員番号は現在使用中です。このままでよろしいですか？"
    Public Const GM2203 As String = "階級情報も登録して下さい。"
    Public Const GM2204 As String = "差額請求ですがよろしいですか？"
    Public Const GM2205 As String = "選択退職年月日の差額請求分も削除されます。"
    Public Const GM2206 As String = "仮登録すると支給情報が削除されますが処理を続けますか？"
    Public Const GM2207 As String = "削除すると支給情報も削除されますが処理を続けますか？"
    ''' <summary>
    ''' Begins with 号, referring to a class selection that is missing, and warns that the member
    ''' will not be a claim target.
    ''' </summary>
    Public Const GM2208 As String = "号が選択されていませんので、退職報償金の請求対象者となりませんがよろしいですか？"
    Public Const GM2209 As String = "現在までの仮登録内容を登録しなくてもよろしいですか？"
    Public Const GM2210 As String = "支給情報が存在しますが、処理を続けますか？"
    Public Const GM2211 As String = "計算の結果、支給金額が0円以下でした。確認して下さい。"
    Public Const GM2212 As String = "支給基礎階級を選択して下さい。"
    Public Const GM2213 As String = "支給退職明細の中に至勤務期間が未入力のものがあります。確認して下さい。"
    Public Const GM2214 As String = "勤務情報・除算情報を変更した時は、登録後に支給情報の新規を押して下さい。"
    Public Const GM2215 As String = "中途の明細の至勤務期間が未入力です。修正して下さい。"
    ''' <summary>
    ''' GM2220 and GM2221 allow only the final row to lack an end date, for service periods and
    ''' deduction periods respectively.
    ''' </summary>
    Public Const GM2220 As String = "至勤務期間が未入力のものが複数存在します。最終明細のみにして下さい。"
    Public Const GM2221 As String = "至除算期間が未入力のものが複数存在します。最終明細のみにして下さい。"
    Public Const GM2245 As String = "削除する場合、自除算年月日を変更しないで下さい。"
    Public Const GM2246 As String = "自除算期間が他の明細と重複しています。修正して下さい。"
    ''' <summary>
    ''' Quotes the code '8:再入団後一年未満' directly, so a change to that code's number or label must be
    ''' reflected here.
    ''' </summary>
    Public Const GM2247 As String = "除算期間が一年以上の時は'8:再入団後一年未満'を選択しないで下さい。"
    Public Const GM2248 As String = "除算理由を入力して下さい。"
    Public Const GM2249 As String = "除算期間の範囲指定を正しく入力して下さい。"
    Public Const GM2250 As String = "自除算期間を入力して下さい。"
    Public Const GM2251 As String = "生年月日には未来日付を入力しないで下さい。"
    ''' <summary>
    ''' States a bound of less than 999999; the text has to track any change to the permitted range.
    ''' </summary>
    Public Const GM2252 As String = "団員番号には999999未満の数字を入力して下さい。"
    Public Const GM2253 As String = "生年月日には入団年月日よりも前の日付を入力して下さい。"
    Public Const GM2254 As String = "自勤務期間には他の明細と重複していない日付を入力して下さい。"
    Public Const GM2255 As String = "削除する場合、自勤務年月日を変更しないで下さい。"
    Public Const GM2256 As String = "自勤務期間を入力して下さい。"
    Public Const GM2257 As String = "勤務期間の範囲指定を正しく入力して下さい。"
    Public Const GM2258 As String = "至勤務期間を入力して下さい。"
    Public Const GM2259 As String = "退職事由を入力して下さい。"
    Public Const GM2260 As String = "死亡退職にチェックを入力して下さい。"
    ''' <summary>
    ''' Names codes 05 and 06 in the text; they must match the retirement-reason code list.
    ''' </summary>
    Public Const GM2261 As String = "退職事由に'05:死亡(公務)'または'06:死亡(その他)'を入力して下さい。"
    ''' <summary>
    ''' GM2262 to GM2268 describe the class and relationship rules. Class 1 requires relationship 1
    ''' and no second name, class 2 allows 2 to 7, and class 3 allows 2 to 4. For example, a class 3
    ''' entry with relationship 5 falls outside 2 to 4.
    ''' </summary>
    Public Const GM2262 As String = "号を入力するか続柄をクリアして下さい。"
    Public Const GM2263 As String = "号と続柄を入力して下さい。"
    Public Const GM2264 As String = "1号の時は'1:配偶者'を選択して下さい。"
    Public Const GM2265 As String = "名前1を入力して下さい。"
    Public Const GM2266 As String = "1号の時は名前2を入力しないで下さい。"
    Public Const GM2267 As String = "2号の時は続柄を'2:子～7:兄弟姉妹'の中から選択して下さい。"
    Public Const GM2268 As String = "3号の時は続柄を'2:子～4:実父母'の中から選択して下さい。"
    Public Const GM2269 As String = "支給勤務月を正しく入力して下さい。"
    Public Const GM2270 As String = "支給金額を正しく入力して下さい。"
    Public Const GM2271 As String = "差額請求は通常請求後に行って下さい。"
    Public Const GM2272 As String = "削除する場合は、退職年月日を変更しないで下さい。"
    Public Const GM2273 As String = "登録する場合は、いずれかの項目を変更して下さい。"
    Public Const GM2274 As String = "授与年月日は入団年月日以降の日付を入力して下さい。"
    Public Const GM2275 As String = "授与年月日には同一表彰の明細と重複していない日付を入力して下さい。"
    Public Const GM2276 As String = "勤務情報は1明細以上登録して下さい。"
    Public Const GM2277 As String = "1明細目に再入団を登録しないで下さい。"
    ''' <summary>
    ''' GM2280 and GM2281 are opposite continuity rules. A re-entry row must not start right after
    ''' the previous row's end, and a row that is not a re-entry must.
    ''' </summary>
    Public Const GM2278 As String = "最終明細の勤務期間(至)が入力されている時は、退職にチェックして下さい。"
    Public Const GM2279 As String = "勤務期間が重複しています。修正して下さい。"
    Public Const GM2280 As String = "再入団時に勤務期間(自)と前明細の勤務期間(至)が連続しています。修正して下さい。"
    Public Const GM2281 As String = "勤務期間(自)と前明細の勤務期間(至)が連続していません。修正して下さい。"
    Public Const GM2282 As String = "除算期間が重複しています。修正して下さい。"
    Public Const GM2283 As String = "除算期間が勤務期間内にありません。修正して下さい。"
    Public Const GM2284 As String = "死亡退職後は明細を追加できません。退職事由を確認して下さい。"
    ''' <summary>
    ''' The limits of 32 service rows here and 16 deduction rows in GM2288 are written into the
    ''' text.
    ''' </summary>
    Public Const GM2286 As String = "勤務情報は最大32明細までしか追加できません。登録内容を確認して下さい。"
    Public Const GM2287 As String = "最終明細の勤務期間(至)を入力して下さい。"
    Public Const GM2288 As String = "除算情報は最大16明細までしか追加できません。登録内容を確認して下さい。"
    Public Const GM2289 As String = "最終明細の除算期間(至)を入力して下さい。"
    Public Const GM2290 As String = "当団員の退職歴がありません。登録内容を確認して下さい。"
    Public Const GM2291 As String = "支給情報のある明細を変更することはできません。登録内容を確認して下さい。"
    ''' <summary>
    ''' GM2292 ends with an opening parenthesis and GM2293 starts with the closing one, so the birth
    ''' date is inserted between them. GM2294 and GM2295 follow the same pattern with the award
    ''' date.
    ''' </summary>
    Public Const GM2292 As String = "1明細目の勤務期間(自)は生年月日("
    Public Const GM2293 As String = ")以降の日付を入力して下さい。"
    Public Const GM2294 As String = "1明細目の勤務期間(自)は表彰授与年月日("
    Public Const GM2295 As String = ")以前の日付を入力してください"
    Public Const GM2296 As String = "FD･CD作成前のデータがあるため登録できません。FD･CD作成を実行して下さい。"
    Public Const GM2297 As String = "前明細において退職がチェックされています。再入団をチェックしてください。"
    ''' <summary>
    ''' Warns about a service period of 100 years or more, and asks the user to check it.
    ''' </summary>
    Public Const GM2298 As String = "勤務期間が100年以上です。確認して下さい。"
    Public Const GM2299 As String = "退職者のみを対象として「除算期間中」で検索した時、検索件数は0件です。"
    ''' <summary>
    ''' Begins with の, so the item being registered has to precede it. It is numbered in the 2210s
    ''' but placed after GM2299.
    ''' </summary>
    Public Const GM2216 As String = "の新規登録を行います。よろしいですか？"
    Public Const GM2217 As String = "前明細において退職がチェックされていません。再入団をチェックしないで下さい。"
    Public Const GM2218 As String = "除算情報の期間が支給情報と重複しています。修正して下さい。"

    Public Const GM3000 As String = "勤務期間が退職の時は、除算期間(至)を入力して下さい。"
    Public Const GM3001 As String = "除算期間(至)を入力して下さい。"
    Public Const GM3002 As String = "銀杯授与実績の年月日と区分はセットで入力して下さい。"

    ''' <summary>
    ''' GM3003 to GM3006 form one forced-change warning, with GM3006 as the closing question.
    ''' </summary>
    Public Const GM3003 As String = "現在請求中（又は請求直後）のデータを強制変更します。"
    Public Const GM3004 As String = "今後、再請求を行う可能性がある場合は、"
    Public Const GM3005 As String = "先ず請求取消処理を行ってから変更して下さい。"
    Public Const GM3006 As String = "強制変更しますか？"

    '*** メッセージコード GM23000番台(帳票)
    Public Const GM2301 As String = "個人別消防団員名簿"
    Public Const GM2302 As String = "消防団員名簿(一連式)"
    Public Const GM2303 As String = "個人別調書"
    Public Const GM2304 As String = "請求書"
    Public Const GM2305 As String = "退職報償者(銀杯)推薦名簿"
    Public Const GM2306 As String = "表彰別候補者一覧表"
    Public Const GM2307 As String = "消防団員の表彰状況"
    Public Const GM2308 As String = "年齢別・階級別消防団員数"
    Public Const GM2309 As String = "在職年数別消防団員数"
    Public Const GM2310 As String = "消防団員の退職状況"
    Public Const GM2311 As String = "消防団員の新任状況"
    Public Const GM2312 As String = "所属部門別職業調"
    Public Const GM2313 As String = "退職報償金請求内訳書"

    Public Const GM2401 As String = "ﾄﾞﾗｲﾌﾞの準備ができていないかﾌｫｰﾏｯﾄされていません。確認して下さい。"
    ''' <summary>
    ''' Names the required disk size of 1.44MB outright.
    ''' </summary>
    Public Const GM2402 As String = "1.44MBのフロッピーディスクを使用して下さい。"
    Public Const GM2403 As String = "フォーマット済のフロッピーディスクを使用して下さい。"
    Public Const GM2404 As String = "ﾌﾛｯﾋﾟｰﾃﾞｨｽｸが書き込み禁止になっています。ﾌﾛｯﾋﾟｰﾃﾞｨｽｸを確認して下さい。"
    Public Const GM2405 As String = "請求データが作成されていません。作成後、処理を行って下さい。"
    Public Const GM2406 As String = "支給済みの団員が存在します。階級情報を確認して下さい。"
    Public Const GM2407 As String = "差額請求の場合、FD･CDを作成しません。"

    Public Const GM2501 As String = "項目を変更すると削除できません。もう一度選択からやり直して下さい。"

    Public Const GM2601 As String = "入力された消防団を追加します。よろしいですか？"
    ''' <summary>
    ''' The path shown is relative and only appears as text here.
    ''' </summary>
    Public Const GM2602 As String = "コピー元のデータベース(..\default\default.accdb)が存在しません。"
    Public Const GM2603 As String = "団体・消防団情報を変更します。よろしいですか？"
    Public Const GM2604 As String = "退職報償金一覧"
    ''' <summary>
    ''' The code ranges in GM2605, GM2607, GM2609 and GM2613 are fixed in the wording, so changes to
    ''' reserved codes need these strings changed too.
    ''' </summary>
    Public Const GM2605 As String = "コード1～7は削除できません。"

    Public Const GM2606 As String = "選択コードは現在使用中の為、削除できません。階級情報を確認して下さい。"
    Public Const GM2607 As String = "コード1,7は選択できません。"
    Public Const GM2608 As String = "コードは2桁で入力して下さい。"
    Public Const GM2609 As String = "コード9は登録出来ません。他の番号にして下さい。"
    Public Const GM2610 As String = "コードが重複しています。他の番号にして下さい。"
    Public Const GM2611 As String = "選択コードは現在使用中の為、削除できません。個人情報を確認して下さい。"
    ''' <summary>
    ''' A row is a duplicate when fiscal year, rank and years of service all match.
    ''' </summary>
    Public Const GM2612 As String = "算定年度，階級，勤務年数が重複しています。修正して下さい。"
    Public Const GM2613 As String = "コード1,2,8,9は選択できません。"
    Public Const GM2614 As String = "退職報償金一覧ﾃﾞｰﾀはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称・場所に作成されました。"
    Public Const GM2615 As String = "退職報償金一覧ﾃﾞｰﾀ： "
    Public Const GM2616 As String = "職業コードの一括変換を行います。よろしいですか？"
    Public Const GM2617 As String = "就業形態コードの一括変換を行います。よろしいですか？"
    Public Const GM2618 As String = "選択コードは現在使用中の為、削除できません。表彰情報を確認して下さい。"

    Public Const GM2619 As String = "ファイルの取込に失敗しました。退職報償金一覧ファイルに誤りがあります。"
    Public Const GM2620 As String = "詳細は以下のファイルを参照して下さい。"
    Public Const GM2621 As String = "対象ファイル名："
    ''' <summary>
    ''' GM2622 to GM2629 combine with runtime values into import error lines. For example, GM2624,
    ''' then 4桁, then GM2628 and GM2629 read 項目1: 退職年度は4桁の数字である必要があります。
    ''' </summary>
    Public Const GM2622 As String = "ヘッダの要素数は"
    Public Const GM2623 As String = "データの要素数は"
    Public Const GM2624 As String = "項目1: 退職年度は"
    Public Const GM2625 As String = "項目2: 階級コードは"
    Public Const GM2626 As String = "項目4: 勤務年数は"
    Public Const GM2627 As String = "項目6: 支払額は"
    Public Const GM2628 As String = "の数字"
    Public Const GM2629 As String = "である必要があります。"
    Public Const GM2630 As String = "重複データが存在します。"
    Public Const GM2631 As String = "ファイルが読み込めません。確認して下さい。"

    Public Const GM2632 As String = "消防団追加処理が完了しました。システムを一旦終了します。"
    Public Const GM2633 As String = "再ログインしてください。"

    '*** メッセージコード GM27000番台(メインテナンス) ***
    Public Const GM2701 As String = "accdbファイルを選択して下さい。"
    Public Const GM2702 As String = "以前退避処理をしたaccdbファイルを選択して下さい。"
    ''' <summary>
    ''' Compares names only from the 15th character onward, so a difference in the first 14
    ''' characters does not trigger this warning.
    ''' </summary>
    Public Const GM2703 As String = "復元ファイル名と退避ファイル名（15文字目以降）が異なりますが、よろしいですか？"

    Public Const GM2704 As String = "accdbファイルを指定して下さい。"
    ''' <summary>
    ''' Saving into the directory the program runs from is refused.
    ''' </summary>
    Public Const GM2705 As String = "実行ディレクトリへの保存は出来ません。別ディレクトリを指定して下さい。"

    Public Const GM2801 As String = "パスワードを入力して下さい。"
    Public Const GM2802 As String = "正しいパスワードを入力して下さい。"
    ''' <summary>
    ''' Requires exactly six half-width characters.
    ''' </summary>
    Public Const GM2803 As String = "パスワードは半角6桁で入力して下さい。"
    ''' <summary>
    ''' VB identifiers ignore case, so this constant can be referenced as GM2804, and no other
    ''' member here may use that name.
    ''' </summary>
    Public Const gm2804 As String = "新パスワード確認が違います。新パスワードと同じ値を入力して下さい。"

    Public Const GM2901 As String = "システムが二重に起動されました。起動を中止します。"
    Public Const GM2902 As String = "パスワード情報(password.accdb)が見つかりません。起動を中止します。"
    Public Const GM2903 As String = "パスワードが違います。"

    '*** 請求関連メッセージ ***
    ' ※警告系が２桁
    ' ※エラー系が１桁
    ' ※0番台：処理続行の可否を問う警告系(4x,5x,6x)
    ' ※1番台：エラー系メッセージ(4x)
    ' ※2番台：チェック系メセージ(5x,6x)

    '--請求関連メッセージ---------------------
    Public Const GM4001 As String = "証明年月日を入力して下さい。"
    Public Const GM4002 As String = "該当する退職報償金コードは存在しません。登録して下さい。"
    Public Const GM4003 As String = "差額がありません。"
    Public Const GM4004 As String = "差額がマイナスです。"
    Public Const GM4005 As String = "請求フロッピーではありません。請求フロッピーを挿入して下さい。"
    Public Const GM4006 As String = "フロッピー内に複数のファイルが存在します。請求データのみにして下さい。"
    Public Const GM4007 As String = "請求フロッピーではありません。"
    Public Const GM4008 As String = "請求フロッピーではありません。"
    Public Const GM4009 As String = "請求フロッピーではありません。"
    ''' <summary>
    ''' GM4010 is a label followed by the member number, and GM4011 starts with a space to separate
    ''' that number from the rest.
    ''' </summary>
    Public Const GM4010 As String = "団員番号:"
    Public Const GM4011 As String = " の退職報償金コードが存在しません。確認して下さい。"

    ''' <summary>
    ''' GM4020 to GM4023 impose an order: retirement date, then certification date, then claim date,
    ''' then today. Each later date must not come before the earlier one.
    ''' </summary>
    Public Const GM4020 As String = "証明年月日よりも退職年月日が最新日付のものがあります。修正して下さい。"
    Public Const GM4021 As String = "証明年月日は請求年月日以前の日付を入力して下さい。"
    Public Const GM4022 As String = "証明年月日は本日以前の日付を入力して下さい。"
    Public Const GM4023 As String = "請求年月日は本日以前の日付を入力して下さい。"

    Public Const GM4024 As String = "請求ﾃﾞｰﾀはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称･場所に作成されました。"
    Public Const GM4025 As String = "CD-ROMへの書き込みは別途行って下さい。"
    Public Const GM4026 As String = "請求データ： "
    Public Const GM4027 As String = "請求データではありません。選択しなおして下さい。"
    ''' <summary>
    ''' GM4028 and GM4029 wrap the output location in full-width parentheses.
    ''' </summary>
    Public Const GM4028 As String = "請求データは（"
    Public Const GM4029 As String = "）に作成されます。"

    ''' <summary>
    ''' GM4030 and GM4031 frame a file name and its attribute:
    ''' (file)のファイル属性が、(attribute)に設定されているため実行できません。
    ''' </summary>
    Public Const GM4030 As String = "のファイル属性が、"
    Public Const GM4031 As String = "に設定されているため実行できません。"

    Public Const GM4032 As String = "請求データ作成処理を中断します。"
    Public Const GM4033 As String = "FD確認処理を中断します。"

    '--消防団情報関連メッセージ---------------
    Public Const GM6001 As String = "同一ファイル名が既に存在します。"
    Public Const GM6002 As String = "消防団を追加しました。"

    Public Const GM6003 As String = "基準外階級コードの新規登録を行います。"

    '---統合処理関連メッセージ-----------------
    Public Const GM6004 As String = "統合先ﾌｧｲﾙ名を既存のﾌｧｲﾙ名と同一にする場合は｢最終の統合処理時はこのﾁｪｯｸを付けてください。｣にﾁｪｯｸして下さい。"
    ''' <summary>
    ''' GM6006 and GM6007 surround a number: 消防団の選択は必ず, then the count, then つにして下さい。
    ''' </summary>
    Public Const GM6006 As String = "消防団の選択は必ず"
    Public Const GM6007 As String = "つにして下さい。"
    Public Const GM6008 As String = "が最新バージョンではありません。"
    Public Const GM6009 As String = "内にFD･CD作成が完了していない"
    Public Const GM6010 As String = "請求ﾃﾞｰﾀが存在しています。"
    Public Const GM6011 As String = "FD･CD作成処理を終了後統合処理を行ってください。"
    Public Const GM6012 As String = "職名、通称などは絶対に設定しないで下さい。"
    ''' <summary>
    ''' The allowed selection range of 2 to 10 is written into the text.
    ''' </summary>
    Public Const GM6013 As String = "消防団の選択は２～１０までの範囲で行って下さい。"
    Public Const GM6014 As String = "重複ｺｰﾄﾞがあります。処理を中断します。"
    ''' <summary>
    ''' GM6015 to GM6018 build a three-way choice that maps each option to the Yes, No or Cancel
    ''' button. GM6016 and GM6017 begin with を, so the option's name goes before them.
    ''' </summary>
    Public Const GM6015 As String = "　登録名称:"
    Public Const GM6016 As String = "を選択　　　→　「はい」"
    Public Const GM6017 As String = "を選択　　　→　「いいえ」"
    Public Const GM6018 As String = "処理を中断　→　「ｷｬﾝｾﾙ」"
    Public Const GM6019 As String = "団員番号の重複が存在しました。確認してください。"
    Public Const GM6020 As String = "統合処理は正常終了しました。"
    Public Const GM6021 As String = "に統合されました。"
    Public Const GM6022 As String = "を操作する際は下記の点に御注意下さい。"
    ''' <summary>
    ''' The leading full-width spaces indent these lines as an enumerated list under the heading
    ''' line in GM6022.
    ''' </summary>
    Public Const GM6023 As String = "　　①退職報償金の内容は最新の初期状態で登録しました。"
    Public Const GM6024 As String = "　　　 退職報償金の内容を変更されていた場合は「退職報償金コード」"
    Public Const GM6025 As String = "　　　 画面で再設定を行ってください。"
    Public Const GM6026 As String = "　　②階級ｺｰﾄﾞの使用区分は全て「有」で登録しました。"
    Public Const GM6027 As String = "　　　 使用されない区分がある場合は「階級コード」画面で"
    Public Const GM6028 As String = "　　　 「無」の設定を行ってください。"
    Public Const GM6029 As String = "はﾌｧｲﾙ名が下記の名称に変更されました。"
    Public Const GM6030 As String = "は既に団員番号調整済みです。"
    Public Const GM6031 As String = "再度調整を行う場合は、"
    Public Const GM6032 As String = "を削除して"
    Public Const GM6033 As String = "のファイル名を"
    Public Const GM6034 As String = "に変更してから団員番号を調整して下さい。"
    Public Const GM6035 As String = "基準階級:"
    Public Const GM6038 As String = "処理を中断しました。"
    Public Const GM6039 As String = "を統合して"
    Public Const GM6040 As String = "を作成します。"
    Public Const GM6043 As String = "に設定されています。"
    Public Const GM6044 As String = "を解除してください。"
    Public Const GM6046 As String = "マイナスは入力できません。入力しなおして下さい。"
    ''' <summary>
    ''' Raised when an increment would push member numbers past their maximum.
    ''' </summary>
    Public Const GM6047 As String = "増分値が団員番号の最大値を超えました。確認して下さい。"
    Public Const GM6048 As String = "内の団員番号を"
    Public Const GM6049 As String = "番増分します。"
    Public Const GM6050 As String = "団員番号調整処理は正常終了しました。"
    Public Const GM6051 As String = "調整前の状態は"
    Public Const GM6052 As String = "に退避されました。"
    Public Const GM6053 As String = "が見つかりません。"
    Public Const GM6060 As String = "内に請求ﾃﾞｰﾀが作成前で退職日が入力されており、"
    Public Const GM6061 As String = "かつ、支給年限に達しているものがあります。"
    Public Const GM6062 As String = "でFD･CD作成処理を行うか退職日を削除してください。"

    Public Const GM6101 As String = "ご注意！"
    ''' <summary>
    ''' GM6101 to GM6108 make up one multi-line instruction for difference claims; the → marks
    ''' separate the steps.
    ''' </summary>
    Public Const GM6102 As String = "差額請求をする場合は、退職報償金支払請求書、個人別調書及び差額請求に関する"
    Public Const GM6103 As String = "理由書が必要です。"
    Public Const GM6104 As String = "なお、差額請求の操作手順は、"
    Public Const GM6105 As String = "キャンセルボタンをクリック後メインメニューの階級情報→該当者を検索→"
    Public Const GM6106 As String = "消防団履歴等の誤記入部分を訂正入力（既支給分の支給情報が削除されていたらそれを再度手入力）→登録→"
    Public Const GM6107 As String = "メインメニュー→差額請求→ＯＫボタンクリック→該当者検索→選択→請求年月日入力→証明年月日入力→個人別調書＆請求書印刷"
    Public Const GM6108 As String = "※操作手順をメモまたはハードコピーをお取りください。"
    Public Const GM6111 As String = "別途表示されるテキストファイルを参照してください。"

    Public Const GM6112 As String = "退職日から請求日まで１年以上経過している者が存在します。"
    Public Const GM6113 As String = "支給年限に達している期間についても合算されています。"
    Public Const GM6114 As String = "当該期間に係る退職報償金未請求についての理由書が別途必要です。"
    Public Const GM6115 As String = "独自階級を基準階級に当てはめて支給基礎階級を決定しています。"
    Public Const GM6116 As String = "基準階級に相当とする立証資料として階級条例、報酬及び手当の支給に関する条例等の"
    Public Const GM6117 As String = "当該部分の写しが別途必要です。"
    Public Const GM6118 As String = "関連ﾁｪｯｸ処理中。時間がかかる場合があります。･･･ "
    ''' <summary>
    ''' Follows a percentage figure, so 40 reads 40%終了.
    ''' </summary>
    Public Const GM6119 As String = "%終了"

    Public Const GM6120 As String = "請求遅延理由書が別途必要です。"

    ''' <summary>
    ''' GM6150 and GM6151 wrap the name of the merged result in 【】.
    ''' </summary>
    Public Const GM6150 As String = "選択された消防団を統合して【"
    Public Const GM6151 As String = "】を作成します。"
    Public Const GM6152 As String = "統合を行うためには以下の前提条件を全て満たす必要があります。"
    Public Const GM6153 As String = "【統合前の前提条件】"
    Public Const GM6154 As String = "①請求フォルダ内に統合する消防団accdbファイルが存在すること"
    ''' <summary>
    ''' GM6155 and GM6156 wrap the required version inside a full-width parenthesis that opens and
    ''' closes across the two lines.
    ''' </summary>
    Public Const GM6155 As String = "②すべてのファイルが最新バージョン（Ver"
    Public Const GM6156 As String = "）であること"
    Public Const GM6157 As String = "③ファイル内に登録された団員の請求処理がすべて終了していること"
    Public Const GM6158 As String = "④団体番号が重複していないこと"
    Public Const GM6159 As String = "⑤次の基本設定のコード番号が重複しないこと"
    Public Const GM6160 As String = "・階級コード　・除算理由コード　・表彰コード　・所属コード"
    Public Const GM6161 As String = "もし、満たしていない場合は「いいえ」を選択して処理を中断し、"
    Public Const GM6162 As String = "前提条件を満たしてからもう一度統合処理を行ってください。"
    Public Const GM6163 As String = "１個目の消防団と２個目の消防団を統合しています。お待ちください。"
    Public Const GM6164 As String = "統合中ファイルに"
    Public Const GM6165 As String = "個目の消防団を追加統合しています。お待ちください。"
    Public Const GM6166 As String = "統合中ファイル"
    Public Const GM6167 As String = "と"
    ''' <summary>
    ''' With GM6166 and GM6167, this names the two files whose member numbers collide; the file
    ''' names go between the fragments.
    ''' </summary>
    Public Const GM6168 As String = "において、団員番号の重複が存在しました。"
    Public Const GM6169 As String = "作業は中断します。団員番号の重複を調整したうえで再作業してください。"

    Public Const GM6170 As String = "と登録されており、コードが重複しています。"
    Public Const GM6171 As String = "作業は中断します。コードの重複を調整したうえで再作業して下さい。"

    '--共通階級コードの置換えを追加した際に、DB操作等を推奨するメッセージを追加
    '置換え処理関連
    Public Const GM6172 As String = "選択された消防団は"
    Public Const GM6173 As String = "置換え前のコードと置換え後のコードを選択してください。"
    Public Const GM6174 As String = "該当コードは使われていないため、置換えの必要はありません。"
    Public Const GM6175 As String = "各団員に登録されている"
    Public Const GM6176 As String = "を全て"
    Public Const GM6177 As String = "に置換えます。"
    Public Const GM6178 As String = "よろしいですか？"
    Public Const GM6179 As String = "置換え処理を行うことにより、"
    ''' <summary>
    ''' GM6179 to GM6183 are fragments that interleave with code names to describe the effect of a
    ''' replacement.
    ''' </summary>
    Public Const GM6180 As String = "は誰も使用していない"
    Public Const GM6181 As String = "状態となり、該当コードを削除するか、または統合する市町村の"
    Public Const GM6182 As String = "と同一"
    Public Const GM6183 As String = "名に変更し登録してください。"
    Public Const GM6184 As String = "なお、"
    Public Const GM6185 As String = "請求取消や請求書・個人別調書の再印刷はできなくなります。"
    Public Const GM6186 As String = "FD・CD作成が完了していない請求データが存在しています。"
    Public Const GM6187 As String = "FD・CD作成処理を終了後、階級コード置換え処理を行ってください。"
    Public Const GM6188 As String = "請求ﾃﾞｰﾀが作成前で退職日が入力されており、"
    Public Const GM6189 As String = "FD･CD作成処理を行うか退職日を削除してください。"
    Public Const GM6190 As String = "なお、この内容は下記のファイルにも作成されます。"
    Public Const GM6191 As String = "の置換え処理後は、"
    Public Const GM6192 As String = "置換え直前に作成した請求データの、"
    Public Const GM6193 As String = "この置換え処理によって、下記団員の表彰名・授与年月日が重複すること"
    Public Const GM6194 As String = "になるため、移行後の表彰名・授与年月日が２明細になってしまいます。"
    Public Const GM6195 As String = "作業は中断します。置換え後のコードを変更して再作業してください。"
    Public Const GM6196 As String = "置換え前と置換え後は違うコードを選択してください。"
    Public Const GM6197 As String = "FD・CD作成処理を終了後、所属部門コード置換え処理を行ってください。"

    ''' <summary>
    ''' The 20-character limit per line is fixed in the text.
    ''' </summary>
    Public Const GM6198 As String = "１行あたりの変換後文字数が２０文字を超えたために変換できないものがありました。"
    Public Const GM6199 As String = "テキストファイルを参照し、個人情報画面にて個別に変更して下さい。"

    Public Const GM6200 As String = "変換前住所を入力してください｡"
    Public Const GM6201 As String = "変換後住所を入力してください｡"
    ''' <summary>
    ''' Both postal code prompts require exactly seven digits.
    ''' </summary>
    Public Const GM6202 As String = "変換前郵便番号を７桁にて入力してください｡"
    Public Const GM6203 As String = "変換後郵便番号を７桁にて入力してください｡"
    Public Const GM6204 As String = "対象団体はverが最新ではありません。verup後に統合してください。"
    Public Const GM6205 As String = "請求ﾃﾞｰﾀが作成されていないか、死亡退職のみの為、対象が1件もありません。"

#Region "書式변환"
    Public Const GM7001 As String = "退避ﾌｧｲﾙはﾊｰﾄﾞﾃﾞｨｽｸ内の下記の名称･場所に作成されました。"
    Public Const GM7002 As String = "CD-ROM等外部ﾒﾃﾞｨｱへの書き込みは別途行ってください。"
    Public Const GM7003 As String = "退避ファイル： "
#End Region

    ''' <summary>
    ''' These tell the user they have reached the first or the last member when stepping through
    ''' records.
    ''' </summary>
    Public Const GM9001 As String = "先頭の団員です。"
    Public Const GM9002 As String = "最後の団員です。"

End Module
