-- Stand-in for the ERP's SQL Server database (PostgreSQL 15): schema cdn with only the tables and
-- columns that the program reads or writes, the T-SQL that its SQL uses, and demo data.
-- Loading it again resets the database.
DROP SCHEMA IF EXISTS cdn CASCADE;
CREATE SCHEMA cdn;
-- citext: SQL Server compares text without regard to case, LIKE included.
CREATE EXTENSION IF NOT EXISTS citext;

-- T-SQL functions and the + between strings.
CREATE OR REPLACE FUNCTION isnull(a anycompatible, b anycompatible) RETURNS anycompatible LANGUAGE sql IMMUTABLE AS $$ SELECT coalesce(a, b) $$;
CREATE OR REPLACE FUNCTION charindex(szukany text, tekst text) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT strpos(tekst, szukany) $$;
-- FORMAT(number, '########0.0000'): the only pattern that the program passes.
CREATE OR REPLACE FUNCTION format(liczba numeric, wzor text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT to_char(liczba, 'FM999999990.0000') $$;
-- CONVERT(nvarchar(n), date, 126): nvarchar(n) gives the length, style 126 is ISO 8601.
CREATE OR REPLACE FUNCTION nvarchar(dlugosc integer) RETURNS integer LANGUAGE sql IMMUTABLE AS $$ SELECT dlugosc $$;
CREATE OR REPLACE FUNCTION convert(dlugosc integer, data timestamp, styl integer) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT left(to_char(data, 'YYYY-MM-DD"T"HH24:MI:SS'), dlugosc) $$;
CREATE OR REPLACE FUNCTION tsql_plus(a text, b text) RETURNS text LANGUAGE sql IMMUTABLE AS $$ SELECT a || b $$;
DROP OPERATOR IF EXISTS + (text, text);
CREATE OPERATOR + (LEFTARG = text, RIGHTARG = text, FUNCTION = tsql_plus);

CREATE TABLE cdn.operatorzy (ope_opeid integer PRIMARY KEY, ope_kod varchar(20), ope_nazwisko varchar(50), ope_opis varchar(50),
  ope_nieaktywny smallint DEFAULT 0, ope_administrator smallint DEFAULT 0, ope_haslo varchar(50));
CREATE TABLE cdn.defatrybuty (dea_deaid integer PRIMARY KEY, dea_kod varchar(40));
CREATE TABLE cdn.magazyny (mag_magid integer PRIMARY KEY, mag_symbol varchar(20));
CREATE TABLE cdn.kontrahenci (knt_kntid integer PRIMARY KEY, knt_kod citext, knt_nazwa1 citext, knt_nip citext);
CREATE TABLE cdn.towary (twr_twrid integer PRIMARY KEY, twr_kod varchar(40), twr_ean varchar(20), twr_typ smallint);
CREATE TABLE cdn.tranag (trn_trnid integer PRIMARY KEY, trn_numerpelny citext, trn_numerstring varchar(30), trn_datadok date,
  trn_typdokumentu integer, trn_ddfid integer, trn_magzrdid integer, trn_podid integer);
CREATE TABLE cdn.traelem (tre_treid integer PRIMARY KEY, tre_trnid integer, tre_twrid integer, tre_twrkod varchar(40), tre_twrnazwa varchar(50),
  tre_jm varchar(10), tre_iloscjm numeric(15, 4), tre_datadok date);
CREATE TABLE cdn.traelematr (tra_traid serial PRIMARY KEY, tra_treid integer, tra_deaid integer, tra_wartosc varchar(1024));

INSERT INTO cdn.operatorzy VALUES
  (1, 'ADMIN', 'Administrator', 'ADM', 0, 1, '1111'),
  (2, '100', 'Jan Kowalski', 'MAG', 0, 0, '1234'),
  (3, 'STARY', 'Piotr Nowak', 'MAG', 1, 0, '0000');
INSERT INTO cdn.defatrybuty VALUES (1, 'ILOŚĆ WYDANA'), (2, 'OPE_MOD');
INSERT INTO cdn.magazyny VALUES (1, 'MAGAZYN'), (2, 'MAG2');
INSERT INTO cdn.kontrahenci VALUES
  (1, 'ALFA', 'Alfa Sp. z o.o.', '5251234567'),
  (2, 'BETA', 'Beta Handel', '7792345678'),
  (3, 'GAMMA', 'Gamma SA', '1133456789');
INSERT INTO cdn.towary VALUES
  (1, 'SRUBA-M8', '5901234567890', 1), (2, 'NAKRETKA-M8', '5901234567891', 1),
  (3, 'PODKLADKA-8', '5901234567892', 1), (4, 'TRANSPORT', '', 0);
-- WZ (306) and RW (304) of the definitions 34,35,36,44,61 in MAGAZYN, and those that stay off the list:
-- 4 fully issued, 123 in MAG2 (only its number is in the "(or)" filter), 7 of definition 99, 8 dated 2016.
INSERT INTO cdn.tranag VALUES
  (1, 'WZ/1/2025/MAG', 'WZ/1/2025/MAG', '2025-03-10', 306, 34, 1, 1),
  (2, 'WZ/2/2025/MAG', 'WZ/2/2025/MAG', '2025-04-01', 306, 35, 1, 2),
  (3, 'RW/1/2025/MAG', 'RW/1/2025/MAG', '2025-05-05', 304, 36, 1, 3),
  (4, 'WZ/3/2025/MAG', 'WZ/3/2025/MAG', '2025-05-06', 306, 34, 1, 2),
  (5, 'RW/2/2025/ADM', 'RW/2/2025/ADM', '2025-06-01', 304, 44, 1, 3),
  (6, 'WZ/9/2017/MAG', 'WZ/9/2017/MAG', '2017-11-20', 306, 61, 1, 1),
  (7, 'WZ/5/2025/MAG', 'WZ/5/2025/MAG', '2025-06-02', 306, 99, 1, 1),
  (8, 'WZ/1/2016/MAG', 'WZ/1/2016/MAG', '2016-02-01', 306, 34, 1, 1),
  (123, 'WZ/4/2017/MAG2', 'WZ/4/2017/MAG2', '2017-12-01', 306, 34, 2, 1);
INSERT INTO cdn.traelem VALUES
  (1, 1, 1, 'SRUBA-M8', 'Śruba M8', 'szt', 10, '2025-03-10'),
  (2, 1, 2, 'NAKRETKA-M8', 'Nakrętka M8', 'szt', 5, '2025-03-10'),
  (3, 2, 3, 'PODKLADKA-8', 'Podkładka 8 mm', 'kg', 7.5, '2025-04-01'),
  (4, 2, 4, 'TRANSPORT', 'Usługa transportowa', 'usł', 1, '2025-04-01'),
  (5, 3, 1, 'SRUBA-M8', 'Śruba M8', 'szt', 4, '2025-05-05'),
  (6, 4, 2, 'NAKRETKA-M8', 'Nakrętka M8', 'szt', 3, '2025-05-06'),
  (7, 5, 3, 'PODKLADKA-8', 'Podkładka 8 mm', 'kg', 2, '2025-06-01'),
  (8, 6, 1, 'SRUBA-M8', 'Śruba M8', 'szt', 6, '2017-11-20'),
  (9, 7, 1, 'SRUBA-M8', 'Śruba M8', 'szt', 1, '2025-06-02'),
  (10, 8, 1, 'SRUBA-M8', 'Śruba M8', 'szt', 1, '2016-02-01'),
  (11, 123, 2, 'NAKRETKA-M8', 'Nakrętka M8', 'szt', 8, '2017-12-01');
-- Line 1 partly issued (2,5 + 3 of 10), line 6 fully issued.
INSERT INTO cdn.traelematr (tra_treid, tra_deaid, tra_wartosc) VALUES (1, 1, '2,5'), (1, 1, '3'), (6, 1, '3,0000');
