-- FentaRo schema for MariaDB 10.11 (sql_mode=MSSQL): tables, columns and the CSTR function used by the program's SQL.
CREATE DATABASE IF NOT EXISTS fentaro CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
USE fentaro;

DROP FUNCTION IF EXISTS CSTR;
CREATE FUNCTION CSTR(x LONGTEXT) RETURNS LONGTEXT DETERMINISTIC RETURN CAST(x AS CHAR);

CREATE TABLE IF NOT EXISTS TypeSurat (
  IDTypeSurat INT NOT NULL,
  NamaTypeSurat VARCHAR(255),
  PRIMARY KEY (IDTypeSurat)
);

CREATE TABLE IF NOT EXISTS SuratHeader (
  NomorSurat INT NOT NULL,
  NamaSurat VARCHAR(255),
  ArtiNamaSurat VARCHAR(255),
  IDTypeSurat INT,
  JumlahAyat INT,
  PRIMARY KEY (NomorSurat)
);

CREATE TABLE IF NOT EXISTS SuratJuz (
  IDSurat INT NOT NULL,
  Juz INT NOT NULL,
  PRIMARY KEY (IDSurat, Juz)
);

CREATE TABLE IF NOT EXISTS TypeTerjemah (
  IDTypeTerjemah INT NOT NULL,
  TypeTerjemahName VARCHAR(255),
  IsRTFData BOOLEAN NOT NULL DEFAULT FALSE,
  IsWithFootNote BOOLEAN NOT NULL DEFAULT FALSE,
  PRIMARY KEY (IDTypeTerjemah)
);

CREATE TABLE IF NOT EXISTS SuratIsi (
  IDSurat INT NOT NULL,
  Ayat INT NOT NULL,
  IsiSurat LONGTEXT,
  PRIMARY KEY (IDSurat, Ayat)
);

CREATE TABLE IF NOT EXISTS SuratIsi2 (
  IDSurat INT NOT NULL,
  Ayat INT NOT NULL,
  IsiSurat LONGTEXT,
  PRIMARY KEY (IDSurat, Ayat)
);

CREATE TABLE IF NOT EXISTS SuratTerjemah (
  IDSuratTerjemah INT NOT NULL AUTO_INCREMENT,
  IDTypeTerjemah INT,
  IDSurat INT,
  Ayat INT,
  IsiTerjemah LONGTEXT,
  PRIMARY KEY (IDSuratTerjemah)
);

CREATE TABLE IF NOT EXISTS SuratFootNote (
  IDSurat INT NOT NULL,
  Ayat INT NOT NULL,
  SuratFootNoteNomor INT NOT NULL,
  SuratFootNoteIsi LONGTEXT,
  PRIMARY KEY (IDSurat, Ayat, SuratFootNoteNomor)
);

CREATE TABLE IF NOT EXISTS SuratAsbabunNuzul (
  IDSuratAsbabunNuzul INT NOT NULL AUTO_INCREMENT,
  IDSurat INT,
  Ayat INT,
  SuratAsbabunNuzulIsi LONGTEXT,
  PRIMARY KEY (IDSuratAsbabunNuzul)
);

CREATE TABLE IF NOT EXISTS SuratMuqadimah (
  IDSurat INT NOT NULL,
  IsiMuqadimah LONGTEXT,
  PRIMARY KEY (IDSurat)
);

CREATE TABLE IF NOT EXISTS SuratPenutup (
  IDSurat INT NOT NULL,
  IsiPenutup LONGTEXT,
  PRIMARY KEY (IDSurat)
);

CREATE TABLE IF NOT EXISTS HurufGroup (
  HurufGroupID INT NOT NULL,
  HurufGroupName VARCHAR(255),
  DefaultChar INT,
  FontID INT,
  CharText VARCHAR(255),
  PRIMARY KEY (HurufGroupID)
);

CREATE TABLE IF NOT EXISTS HadistHeader (
  IDHadistHeader INT NOT NULL,
  HadistHeaderTitle VARCHAR(255),
  PRIMARY KEY (IDHadistHeader)
);

CREATE TABLE IF NOT EXISTS HadistBab (
  IDHadistBab INT NOT NULL,
  HadistBabTitle VARCHAR(255),
  IDHadistHeader INT,
  PRIMARY KEY (IDHadistBab)
);

CREATE TABLE IF NOT EXISTS HadistIsi (
  IDHadistIsi INT NOT NULL AUTO_INCREMENT,
  IDHadistBab INT,
  IsiHadist LONGTEXT,
  PRIMARY KEY (IDHadistIsi)
);

CREATE TABLE IF NOT EXISTS ArtikelHeader (
  IDArtikelHeader INT NOT NULL,
  ArtikelHeaderTitle VARCHAR(255),
  PRIMARY KEY (IDArtikelHeader)
);

CREATE TABLE IF NOT EXISTS ArtikelBab (
  IDArtikelBab INT NOT NULL,
  ArtikelBabTitle VARCHAR(255),
  IDArtikelHeader INT,
  PRIMARY KEY (IDArtikelBab)
);

CREATE TABLE IF NOT EXISTS ArtikelIsi (
  IDArtikelIsi INT NOT NULL AUTO_INCREMENT,
  IDArtikelBab INT,
  IsiArtikel LONGTEXT,
  PRIMARY KEY (IDArtikelIsi)
);

CREATE TABLE IF NOT EXISTS MotivasiHeader (
  IDMotivasiHeader INT NOT NULL,
  MotivasiHeaderTitle VARCHAR(255),
  PRIMARY KEY (IDMotivasiHeader)
);

CREATE TABLE IF NOT EXISTS MotivasiBab (
  IDMotivasiBab INT NOT NULL,
  MotivasiBabTitle VARCHAR(255),
  IDMotivasiHeader INT,
  PRIMARY KEY (IDMotivasiBab)
);

CREATE TABLE IF NOT EXISTS MotivasiIsi (
  IDMotivasiIsi INT NOT NULL AUTO_INCREMENT,
  IDMotivasiBab INT,
  IsiMotivasi LONGTEXT,
  PRIMARY KEY (IDMotivasiIsi)
);

CREATE TABLE IF NOT EXISTS DongengAnakHeader (
  IDDongengAnakHeader INT NOT NULL,
  DongengAnakHeaderTitle VARCHAR(255),
  PRIMARY KEY (IDDongengAnakHeader)
);

CREATE TABLE IF NOT EXISTS DongengAnakBab (
  IDDongengAnakBab INT NOT NULL,
  DongengAnakBabTitle VARCHAR(255),
  IDDongengAnakHeader INT,
  PRIMARY KEY (IDDongengAnakBab)
);

CREATE TABLE IF NOT EXISTS DongengAnakIsi (
  IDDongengAnakIsi INT NOT NULL AUTO_INCREMENT,
  IDDongengAnakBab INT,
  IsiDongengAnak LONGTEXT,
  PRIMARY KEY (IDDongengAnakIsi)
);

CREATE TABLE IF NOT EXISTS BiblePerikop (
  ID INT NOT NULL,
  Buku VARCHAR(255),
  Perjanjian VARCHAR(255),
  PerikopInfo LONGTEXT,
  PRIMARY KEY (ID)
);

CREATE TABLE IF NOT EXISTS BibleKitab1 (
  Buku VARCHAR(255) NOT NULL,
  Bab INT NOT NULL,
  Isi LONGTEXT,
  PRIMARY KEY (Buku, Bab)
);

CREATE TABLE IF NOT EXISTS BibleKitab2 (
  Buku VARCHAR(255) NOT NULL,
  Bab INT NOT NULL,
  Isi LONGTEXT,
  PRIMARY KEY (Buku, Bab)
);

CREATE TABLE IF NOT EXISTS BibleKitab3 (
  Buku VARCHAR(255) NOT NULL,
  Bab INT NOT NULL,
  Isi LONGTEXT,
  PRIMARY KEY (Buku, Bab)
);

CREATE TABLE IF NOT EXISTS BiblePengantar (
  Buku VARCHAR(255) NOT NULL,
  Pengantar LONGTEXT,
  Survai LONGTEXT,
  CiriKhas LONGTEXT,
  PRIMARY KEY (Buku)
);

CREATE TABLE IF NOT EXISTS BibleKamus (
  Entri VARCHAR(255) NOT NULL,
  Penjelasan LONGTEXT,
  PRIMARY KEY (Entri)
);

CREATE TABLE IF NOT EXISTS ArchieveList (
  IDArchieveList INT NOT NULL,
  Title VARCHAR(255),
  FileName VARCHAR(255),
  PRIMARY KEY (IDArchieveList)
);
