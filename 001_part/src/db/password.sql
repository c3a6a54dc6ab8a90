-- password\password.accdb: the login password (screen 8010 changes it). Made by the build (part.vbproj,
-- target MakeDatabases) with sqlite3. Text compares ignore case, as in Access.
CREATE TABLE T_パスワード (
    パスワード TEXT COLLATE NOCASE,
    更新年月日 DATETIME
);
INSERT INTO T_パスワード VALUES ('123456', NULL);
