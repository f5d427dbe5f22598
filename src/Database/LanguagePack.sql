-- LanguagePack.mdb: screen captions per language, last chosen language
CREATE TABLE LanguagePack (LanguageID INTEGER, LanguageName TEXT COLLATE NOCASE, LabelText TEXT COLLATE NOCASE, LanguageText TEXT COLLATE NOCASE);
CREATE TABLE LanguageMaster (LanguageID INTEGER, LanguageName TEXT COLLATE NOCASE);
CREATE TABLE LastChoice (LastChoiceID INTEGER);
CREATE TABLE DefaultStrings (LabelText TEXT COLLATE NOCASE);
INSERT INTO LastChoice VALUES (0);
