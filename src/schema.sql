-- The program's database: load it with mariadb as root (README.md).
CREATE DATABASE IF NOT EXISTS MedicalPersonalDiary;
USE MedicalPersonalDiary;

CREATE USER IF NOT EXISTS 'diary'@'localhost' IDENTIFIED BY 'diary';
GRANT ALL PRIVILEGES ON MedicalPersonalDiary.* TO 'diary'@'localhost';

-- FrmLogin checks a user name and password against this table.
CREATE TABLE IF NOT EXISTS users (username varchar(50) PRIMARY KEY, password varchar(50) COLLATE utf8mb4_bin NOT NULL);
INSERT IGNORE INTO users VALUES ('admin', 'admin');

-- FrmImmunization's Save: 29 dates, 29 remarks and 29 notes, each stored as text.
CREATE TABLE IF NOT EXISTS Immuni (
  dt1 text, dt2 text, dt3 text, dt4 text, dt5 text, dt6 text, dt7 text, dt8 text, dt9 text, dt10 text, dt11 text, dt12 text, dt13 text, dt14 text, dt15 text, dt16 text, dt17 text, dt18 text, dt19 text, dt20 text, dt21 text, dt22 text, dt23 text, dt24 text, dt25 text, dt26 text, dt27 text, dt28 text, dt29 text,
  rem1 text, rem2 text, rem3 text, rem4 text, rem5 text, rem6 text, rem7 text, rem8 text, rem9 text, rem10 text, rem11 text, rem12 text, rem13 text, rem14 text, rem15 text, rem16 text, rem17 text, rem18 text, rem19 text, rem20 text, rem21 text, rem22 text, rem23 text, rem24 text, rem25 text, rem26 text, rem27 text, rem28 text, rem29 text,
  n1 text, n2 text, n3 text, n4 text, n5 text, n6 text, n7 text, n8 text, n9 text, n10 text, n11 text, n12 text, n13 text, n14 text, n15 text, n16 text, n17 text, n18 text, n19 text, n20 text, n21 text, n22 text, n23 text, n24 text, n25 text, n26 text, n27 text, n28 text, n29 text);
