-- Schema and seed rows of default\default.accdb, the template every brigade file is copied from.
-- Made beside the exe by the build (part.vbproj, target MakeDatabases) with sqlite3; the files are
-- SQLite files read through the OLE DB stand-in (stubs/OleDb). One statement per table: add columns
-- here. Types: INT (Long), TEXT, DATETIME (Date), BOOLEAN (Yes/No); amounts are whole numbers (INT).

CREATE TABLE T_団員 (
    内部番号 INTEGER PRIMARY KEY AUTOINCREMENT,
    消防団コード INT,
    団員番号 INT,
    氏名 TEXT,
    カナ氏名 TEXT,
    検索カナ氏名 TEXT,
    性別 BOOLEAN,
    生年月日 DATETIME,
    郵便番号 TEXT,
    住所1 TEXT,
    住所2 TEXT,
    電話自宅 TEXT,
    勤務先名 TEXT,
    勤務地区分フラグ BOOLEAN,
    電話勤務先 TEXT,
    所属コード TEXT,
    職業コード INT,
    就業形態コード INT,
    入団年月日 DATETIME,
    メモ TEXT,
    メモ2 TEXT,
    メモ3 TEXT,
    メモ4 TEXT,
    メモ5 TEXT,
    メモ6 TEXT,
    メモ7 TEXT,
    メモ8 TEXT,
    メモ9 TEXT,
    メモ10 TEXT,
    メモ11 TEXT,
    メモ12 TEXT,
    金融機関コード TEXT,
    金融機関名称 TEXT,
    支店コード TEXT,
    支店名称 TEXT,
    預金種目 INT,
    口座番号 TEXT,
    口座名義人名 TEXT,
    団員遺族代表者名 TEXT,
    団員遺族郵便番号 TEXT,
    団員遺族住所1 TEXT,
    団員遺族住所2 TEXT,
    銀杯支給区分コード INT,
    銀杯年月日 DATETIME,
    更新年月日 DATETIME
);

CREATE TABLE T_勤務情報 (
    内部番号 INT,
    階級コード INT,
    再入団フラグ BOOLEAN,
    自勤務期間 DATETIME,
    至勤務期間 DATETIME,
    退職フラグ BOOLEAN,
    退職事由コード INT,
    号 INT,
    続柄コード1 INT,
    氏名1 TEXT,
    続柄コード2 INT,
    氏名2 TEXT,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 自勤務期間)
);

CREATE TABLE T_除算情報 (
    内部番号 INT,
    除算理由コード INT,
    自除算年月日 DATETIME,
    至除算年月日 DATETIME,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 自除算年月日)
);

CREATE TABLE T_支給情報 (
    内部番号 INT,
    自勤務年月日 DATETIME,
    明細番号 INT,
    請求書番号 INT,
    請求年数 INT,
    請求月数 INT,
    請求基礎階級コード INT,
    請求金額 INT,
    請求作業日 DATETIME,
    差額請求フラグ BOOLEAN,
    退職報償金支給年月日 DATETIME,
    支給対象年数 INT,
    支給対象月数 INT,
    支給基礎階級コード INT,
    支給金額 INT,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 自勤務年月日, 明細番号)
);

CREATE TABLE T_勤務情報レプリカ (
    内部番号 INT,
    階級コード INT,
    再入団フラグ BOOLEAN,
    自勤務期間 DATETIME,
    至勤務期間 DATETIME,
    退職フラグ BOOLEAN,
    退職事由コード INT,
    号 INT,
    続柄コード1 INT,
    氏名1 TEXT,
    続柄コード2 INT,
    氏名2 TEXT,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 自勤務期間)
);

CREATE TABLE T_除算情報レプリカ (
    内部番号 INT,
    除算理由コード INT,
    自除算年月日 DATETIME,
    至除算年月日 DATETIME,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 自除算年月日)
);

CREATE TABLE T_支給情報レプリカ (
    内部番号 INT,
    自勤務年月日 DATETIME,
    明細番号 INT,
    請求書番号 INT,
    請求年数 INT,
    請求月数 INT,
    請求基礎階級コード INT,
    請求金額 INT,
    請求作業日 DATETIME,
    差額請求フラグ BOOLEAN,
    退職報償金支給年月日 DATETIME,
    支給対象年数 INT,
    支給対象月数 INT,
    支給基礎階級コード INT,
    支給金額 INT,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 自勤務年月日, 明細番号)
);

CREATE TABLE T_表彰情報 (
    内部番号 INT,
    表彰コード INT,
    授与年月日 DATETIME,
    更新年月日 DATETIME,
    PRIMARY KEY (内部番号, 表彰コード, 授与年月日)
);

CREATE TABLE T_請求対象者 (
    内部番号 INT,
    団員番号 INT,
    請求基礎階級コード INT,
    退職年度 INT,
    所属部門コード TEXT,
    請求基礎勤務年 INT,
    請求基礎勤務月 INT,
    PRIMARY KEY (内部番号)
);

CREATE TABLE T_請求書 (
    受付番号 INTEGER PRIMARY KEY AUTOINCREMENT,
    識別コード TEXT,
    請求書番号 INT,
    作成年月日 DATETIME,
    請求年月日 DATETIME,
    証明年月日 DATETIME,
    請求金額合計 INT,
    請求人数合計 INT,
    差額請求フラグ BOOLEAN,
    請求団体コード TEXT,
    役職名 TEXT,
    氏名 TEXT,
    調書証明団体コード TEXT,
    所在地1 TEXT,
    所在地2 TEXT,
    名称 TEXT,
    責任者役職 TEXT,
    責任者氏名 TEXT,
    使用区分フラグ副団長 BOOLEAN,
    使用区分フラグ分団長 BOOLEAN,
    使用区分フラグ副分団長 BOOLEAN,
    使用区分フラグ部長 BOOLEAN,
    使用区分フラグ班長 BOOLEAN,
    口座情報フラグ BOOLEAN,
    請求郵便番号 TEXT,
    請求所在地1 TEXT,
    請求所在地2 TEXT,
    請求団体名称 TEXT,
    申告書作成年度 TEXT
);

CREATE TABLE T_請求書番号 (
    請求書番号 INT,
    更新年月日 DATETIME
);

CREATE TABLE T_個人別調書団員 (
    請求書番号 INT,
    内部番号 INT,
    団員総ページ INT,
    団員ページ INT,
    通しページ INT,
    団員番号 INT,
    団体名 TEXT,
    消防団名 TEXT,
    所属 TEXT,
    氏名カナ TEXT,
    氏名漢字 TEXT,
    生年月日 DATETIME,
    退職年度 INT,
    退職年月日 DATETIME,
    直近退職年月日 DATETIME,
    請求基礎階級コード INT,
    請求基礎階級名 TEXT,
    請求基礎勤務年数 INT,
    請求基礎勤務月数 INT,
    請求額 INT,
    請求年月日 DATETIME,
    号 INT,
    続柄コード1 INT,
    続柄氏名1 TEXT,
    続柄コード2 INT,
    続柄氏名2 TEXT,
    差額請求フラグ BOOLEAN,
    既支給額 INT,
    差額金額 INT,
    勤務年数計 INT,
    勤務月数計 INT,
    除算年数計 INT,
    除算月数計 INT,
    金融機関コード TEXT,
    金融機関名称 TEXT,
    支店コード TEXT,
    支店名称 TEXT,
    預金種目 INT,
    口座番号 TEXT,
    口座名義人名 TEXT,
    郵便番号 TEXT,
    住所1 TEXT,
    住所2 TEXT,
    団員遺族代表者名 TEXT,
    団員遺族郵便番号 TEXT,
    団員遺族住所1 TEXT,
    団員遺族住所2 TEXT,
    申告書自勤務期間 DATETIME,
    申告書至勤務期間 DATETIME,
    PRIMARY KEY (内部番号, 団員ページ)
);

-- Its Yes/No flags hold no Null, as in Access: a Null written (an unused period slot) is stored as False.
CREATE TABLE T_個人別調書勤務 (
    内部番号 INT,
    団員ページ INT,
    基礎階級コード1 INT,
    再入団フラグ1 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間1 DATETIME,
    至勤務期間1 DATETIME,
    -- Yes/No fields that 4020 reads as such: like Access, Null is stored as No.
    準則外階級チェック1 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名1 TEXT,
    勤務年数1 INT,
    勤務月数1 INT,
    基礎階級コード2 INT,
    再入団フラグ2 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間2 DATETIME,
    至勤務期間2 DATETIME,
    準則外階級チェック2 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名2 TEXT,
    勤務年数2 INT,
    勤務月数2 INT,
    基礎階級コード3 INT,
    再入団フラグ3 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間3 DATETIME,
    至勤務期間3 DATETIME,
    準則外階級チェック3 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名3 TEXT,
    勤務年数3 INT,
    勤務月数3 INT,
    基礎階級コード4 INT,
    再入団フラグ4 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間4 DATETIME,
    至勤務期間4 DATETIME,
    準則外階級チェック4 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名4 TEXT,
    勤務年数4 INT,
    勤務月数4 INT,
    基礎階級コード5 INT,
    再入団フラグ5 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間5 DATETIME,
    至勤務期間5 DATETIME,
    準則外階級チェック5 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名5 TEXT,
    勤務年数5 INT,
    勤務月数5 INT,
    基礎階級コード6 INT,
    再入団フラグ6 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間6 DATETIME,
    至勤務期間6 DATETIME,
    準則外階級チェック6 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名6 TEXT,
    勤務年数6 INT,
    勤務月数6 INT,
    基礎階級コード7 INT,
    再入団フラグ7 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間7 DATETIME,
    至勤務期間7 DATETIME,
    準則外階級チェック7 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名7 TEXT,
    勤務年数7 INT,
    勤務月数7 INT,
    基礎階級コード8 INT,
    再入団フラグ8 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    自勤務期間8 DATETIME,
    至勤務期間8 DATETIME,
    準則外階級チェック8 BOOLEAN NOT NULL ON CONFLICT REPLACE DEFAULT 0,
    準則外階級名8 TEXT,
    勤務年数8 INT,
    勤務月数8 INT,
    PRIMARY KEY (内部番号, 団員ページ)
);

CREATE TABLE T_個人別調書除算 (
    内部番号 INT,
    団員ページ INT,
    除算理由コード1 INT,
    除算理由名1 TEXT,
    自除算期間1 DATETIME,
    至除算期間1 DATETIME,
    除算年数1 INT,
    除算月数1 INT,
    除算理由コード2 INT,
    除算理由名2 TEXT,
    自除算期間2 DATETIME,
    至除算期間2 DATETIME,
    除算年数2 INT,
    除算月数2 INT,
    除算理由コード3 INT,
    除算理由名3 TEXT,
    自除算期間3 DATETIME,
    至除算期間3 DATETIME,
    除算年数3 INT,
    除算月数3 INT,
    除算理由コード4 INT,
    除算理由名4 TEXT,
    自除算期間4 DATETIME,
    至除算期間4 DATETIME,
    除算年数4 INT,
    除算月数4 INT,
    PRIMARY KEY (内部番号, 団員ページ)
);

CREATE TABLE T_団体 (
    パスワード TEXT,
    請求団体コード TEXT,
    調書証明団体コード TEXT,
    団体名 TEXT,
    役職名 TEXT,
    氏名 TEXT,
    郵便番号 TEXT,
    所在地1 TEXT,
    所在地2 TEXT,
    名称 TEXT,
    責任者役職 TEXT,
    責任者氏名 TEXT,
    請求郵便番号 TEXT,
    請求所在地1 TEXT,
    請求所在地2 TEXT,
    請求団体名称 TEXT,
    電話番号 TEXT,
    直接支給フラグ BOOLEAN,
    更新年月日 DATETIME
);

CREATE TABLE T_消防団 (
    消防団コード INTEGER PRIMARY KEY AUTOINCREMENT,
    消防団名 TEXT,
    条例定員数 INT,
    整理番号 TEXT,
    更新年月日 DATETIME
);

CREATE TABLE T_階級コード (
    消防団コード INT,
    階級コード INT,
    階級名 TEXT,
    基本階級コード INT,
    使用区分フラグ BOOLEAN,
    更新年月日 DATETIME,
    PRIMARY KEY (消防団コード, 階級コード)
);

CREATE TABLE T_所属コード (
    消防団コード INT,
    所属コード TEXT,
    所属名 TEXT,
    更新年月日 DATETIME,
    PRIMARY KEY (消防団コード, 所属コード)
);

CREATE TABLE T_除算理由コード (
    消防団コード INT,
    除算理由コード INT,
    除算理由名 TEXT,
    更新年月日 DATETIME,
    PRIMARY KEY (消防団コード, 除算理由コード)
);

CREATE TABLE T_表彰コード (
    消防団コード INT,
    表彰コード INT,
    表彰名 TEXT,
    更新年月日 DATETIME,
    PRIMARY KEY (消防団コード, 表彰コード)
);

CREATE TABLE T_続柄コード (
    続柄コード INT,
    続柄名 TEXT,
    PRIMARY KEY (続柄コード)
);

CREATE TABLE T_退職事由コード (
    退職事由コード INT,
    退職事由名 TEXT,
    PRIMARY KEY (退職事由コード)
);

CREATE TABLE T_職業コード (
    職業コード INT,
    職業名 TEXT,
    PRIMARY KEY (職業コード)
);

CREATE TABLE T_就業形態コード (
    就業形態コード INT,
    就業形態名 TEXT,
    PRIMARY KEY (就業形態コード)
);

CREATE TABLE T_退職報償金コード (
    算定年度 TEXT,
    階級コード INT,
    勤務年数 INT,
    退職金額 INT,
    更新年月日 DATETIME,
    PRIMARY KEY (算定年度, 階級コード, 勤務年数)
);

CREATE TABLE T_累計 (
    階級コード INT,
    日数 INT,
    一年フラグ BOOLEAN,
    明細 INT
);

CREATE TABLE T_バージョン情報 (
    バージョン情報 TEXT
);

CREATE TABLE T_frm3012WK (
    内部番号 INT,
    団員番号 INT,
    氏名 TEXT,
    カナ氏名 TEXT,
    検索カナ氏名 TEXT,
    所属コード TEXT,
    メモ TEXT,
    生年月日 DATETIME,
    任命年月日 DATETIME,
    退職年月日 DATETIME,
    最終階級コード INT,
    PRIMARY KEY (内部番号)
);

CREATE TABLE T_frm3015WK (
    内部番号 INT,
    団員番号 INT,
    氏名 TEXT,
    カナ氏名 TEXT,
    検索カナ氏名 TEXT,
    所属コード TEXT,
    メモ TEXT,
    生年月日 DATETIME,
    任命年月日 DATETIME,
    退職年月日 DATETIME,
    消防団コード INT,
    至勤務期間 DATETIME,
    最高階級コード INT,
    基礎階級コード INT,
    年齢 INT,
    勤務年 INT,
    勤務月 INT,
    PRIMARY KEY (内部番号)
);

CREATE TABLE T_frm3016WK (
    内部番号 INT,
    団員番号 INT,
    氏名 TEXT,
    カナ氏名 TEXT,
    検索カナ氏名 TEXT,
    所属コード TEXT,
    メモ TEXT,
    生年月日 DATETIME,
    任命年月日 DATETIME,
    退職年月日 DATETIME,
    消防団コード INT,
    階級コード INT,
    基礎階級コード INT,
    年齢 INT,
    勤務年 INT,
    勤務月 INT,
    PRIMARY KEY (内部番号)
);

-- Seed rows: what the code needs and offers no screen for.
-- The brigade row every new file starts from (frm6020 fills it in and reads its code back).
INSERT INTO T_消防団 (消防団コード) VALUES (1);
INSERT INTO T_階級コード VALUES (1, 1, '団長', 1, 1, NULL), (1, 2, '副団長', 2, 1, NULL), (1, 3, '分団長', 3, 1, NULL),
    (1, 4, '副分団長', 4, 1, NULL), (1, 5, '部長', 5, 1, NULL), (1, 6, '班長', 6, 1, NULL), (1, 7, '団員', 7, 1, NULL);
INSERT INTO T_除算理由コード VALUES (1, 1, '休職', NULL), (1, 2, '停職', NULL), (1, 8, '再入団後一年未満', NULL), (1, 9, '死亡', NULL);
INSERT INTO T_続柄コード VALUES (1, '配偶者'), (2, '子'), (3, '養父母'), (4, '実父母'), (5, '孫'), (6, '祖父母'), (7, '兄弟姉妹');
INSERT INTO T_退職事由コード VALUES (1, '自己都合'), (2, '定年等'), (3, '傷病(公務)'), (4, '傷病(その他)'), (5, '死亡(公務)'), (6, '死亡(その他)'), (7, '整理統合');
INSERT INTO T_職業コード VALUES (1, '公務（国家公務員）'), (2, '日本郵政グループ職員'), (3, '公務（地方公務員）'), (4, '公務（特殊法人等公務員に準ずる職員）'), (5, 'その他');
INSERT INTO T_就業形態コード VALUES (1, '被用者'), (2, '自営業者'), (3, '家族従業者'), (4, '学生'), (5, 'その他');
-- Major version of the program (part.vbproj Version 2.x) followed by 00.
INSERT INTO T_バージョン情報 VALUES ('200');
