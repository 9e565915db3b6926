-- Stand-in for the warehouse system's database: the tables and columns that the program's queries name.
CREATE DATABASE IF NOT EXISTS jk_zebra;
CREATE USER IF NOT EXISTS 'jk_zebra'@'localhost' IDENTIFIED BY 'jk_zebra';
GRANT ALL ON jk_zebra.* TO 'jk_zebra'@'localhost';
USE jk_zebra;
CREATE TABLE IF NOT EXISTS dok__Dokument (
  dok_Id INT AUTO_INCREMENT PRIMARY KEY,
  dok_Typ INT NOT NULL,
  dok_NrPelny VARCHAR(30) NOT NULL,
  dok_DataWyst DATETIME NOT NULL,
  dok_Nr INT NOT NULL
);
CREATE TABLE IF NOT EXISTS tw__Towar (
  tw_Id INT AUTO_INCREMENT PRIMARY KEY,
  tw_Symbol VARCHAR(20) NOT NULL,
  tw_Nazwa VARCHAR(50) NOT NULL,
  tw_Opis VARCHAR(255) NOT NULL DEFAULT '',
  tw_PodstKodKresk VARCHAR(20) NOT NULL DEFAULT ''
);
CREATE TABLE IF NOT EXISTS dok_Pozycja (
  ob_Id INT AUTO_INCREMENT PRIMARY KEY,
  ob_DokMagId INT NOT NULL REFERENCES dok__Dokument (dok_Id),
  ob_TowId INT NOT NULL REFERENCES tw__Towar (tw_Id),
  ob_DokMagLp INT NOT NULL,
  ob_CenaNetto DECIMAL(19,4) NOT NULL,
  ob_CenaBrutto DECIMAL(19,4) NOT NULL,
  ob_IloscMag DECIMAL(19,4) NOT NULL
);
