-- Datenbankschema raltedor_DB (sqlite3 raltedor_DB.sqlite < raltedor_DB.sql).
-- Column ORDER matters where noted (DataGridView / DataRow index access).
PRAGMA encoding = 'UTF-8';

-- comport_config: rows are addressed by Element; code only UPDATEs, so rows must pre-exist.
-- Display_Com_Port.cc_comport_start reads Item(1)=Comport, Item(2)=Baudrate, Item(3)=Geoeffnet,
-- Item(8)=`1` (Checkstate list), Item(9)=`2` (HMI_Units list)  -> positions 1,2,3,8,9 are fixed.
CREATE TABLE comport_config (
  Element      TEXT NOT NULL,            -- 0
  Comport      TEXT NOT NULL DEFAULT '', -- 1
  Baudrate     TEXT NOT NULL DEFAULT '', -- 2
  Geoeffnet    TEXT NOT NULL DEFAULT '0',-- 3
  KSQ_Model    TEXT NOT NULL DEFAULT '', -- 4
  Seriennummer TEXT NOT NULL DEFAULT '', -- 5
  Field15      TEXT NOT NULL DEFAULT '0',-- 6  (Dateilink: autoexport 0/1)
  Field16      TEXT NOT NULL DEFAULT '0',-- 7  (Dateilink: auto-delete import file 0/1)
  "1"          TEXT NOT NULL DEFAULT '', -- 8
  "2"          TEXT NOT NULL DEFAULT '', -- 9
  "3"          TEXT NOT NULL DEFAULT '', -- 10
  "4"          TEXT NOT NULL DEFAULT '', -- 11
  "5"          TEXT NOT NULL DEFAULT '', -- 12
  "6"          TEXT NOT NULL DEFAULT '0' -- 13
);

-- Prozesseditor (negative/voltage plans). load_SUB reads by POSITION: 0 Bezeichnung, 3 Schritte,
-- 4..19 Strom_Start, 20..35 Strom_Ende, 36..51 Dauer, 52..67 Rampe (step j = UserControl1<j+1>),
-- 69 Schutzpotenzial, 70 Autowiederholungen, 71 Limitierungen; grid needs >= 74 columns (0..73).
-- Positions 1,2,68,72,73 are not fixed by code (chosen here).
CREATE TABLE Prozesseditor (
  Bezeichnung TEXT,
  Beschichtungszeit TEXT,
  AH TEXT,
  Schritte TEXT,
  "UserControl11.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl12.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl13.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl14.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl15.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl16.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl17.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl18.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl19.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl110.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl111.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl112.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl113.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl114.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl115.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl116.Strom_Start" TEXT NOT NULL DEFAULT '0',
  "UserControl11.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl12.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl13.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl14.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl15.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl16.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl17.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl18.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl19.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl110.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl111.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl112.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl113.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl114.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl115.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl116.Strom_Ende" TEXT NOT NULL DEFAULT '0',
  "UserControl11.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl12.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl13.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl14.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl15.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl16.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl17.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl18.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl19.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl110.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl111.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl112.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl113.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl114.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl115.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl116.Dauer" TEXT NOT NULL DEFAULT '0',
  "UserControl11.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl12.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl13.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl14.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl15.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl16.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl17.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl18.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl19.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl110.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl111.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl112.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl113.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl114.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl115.Rampe" TEXT NOT NULL DEFAULT '0',
  "UserControl116.Rampe" TEXT NOT NULL DEFAULT '0',
  Schichtdicke TEXT,
  Schutzpotenzial TEXT,
  Autowiederholungen TEXT,
  Limitierungen TEXT,
  KSQproductionart TEXT,
  Aufwachsrate TEXT
);

-- Programm_positiv (positive plans / imported orders). Read by NAME, but the grid needs >= 49 columns
-- (0..48) and shows 0,1,7,11,15,19,48. Order below is a choice, not dictated by code.
CREATE TABLE Programm_positiv (
  Stromplan TEXT,
  Fertigungsauftrag TEXT,
  Arbeitsgangnummer TEXT,
  Materialnummer1 TEXT,
  Materialnummer2 TEXT,
  Materialnummer3 TEXT,
  Materialnummer4 TEXT,
  Kurztext TEXT,
  Sollarbeitsplatz TEXT,
  Eckstart TEXT,
  Eckende TEXT,
  Planmenge TEXT,
  Ausschussmenge TEXT,
  Belagflaeche TEXT,
  Aufwachsrate TEXT,
  Kunde TEXT,
  Startzeit_ist TEXT,
  Endzeit_ist TEXT,
  Gleichrichter_ID TEXT,
  Einsatzmenge TEXT,
  Personalnummer TEXT,
  Schutzpotenzial_1 TEXT,
  Vornickel_Stromdichte TEXT,
  Vornickel_Vorgabezeit TEXT,
  Vornickel_Schutzpotenzial TEXT,
  Vornickel_Autostart TEXT,
  "Vornickel_Autostartverzögerung" TEXT,
  Anzahl_Belegenseiten TEXT,
  Belegen_Stromdichte0 TEXT,
  Belegen_Stromdichte1 TEXT,
  Belegen_Stromdichte2 TEXT,
  Belegen_Stromdichte3 TEXT,
  Belegen_Vorgabezeit0 TEXT,
  Belegen_Vorgabezeit1 TEXT,
  Belegen_Vorgabezeit2 TEXT,
  Belegen_Vorgabezeit3 TEXT,
  Belegen_Wiederholungen0 TEXT,
  Belegen_Wiederholungen1 TEXT,
  Belegen_Wiederholungen2 TEXT,
  Belegen_Wiederholungen3 TEXT,
  Belegen_Schutzpotenzial0 TEXT,
  Belegen_Schutzpotenzial1 TEXT,
  Belegen_Schutzpotenzial2 TEXT,
  Belegen_Schutzpotenzial3 TEXT,
  Einbetten_Stromdichte TEXT,
  Einbetten_Vorgabezeit TEXT,
  Einbetten_Schutzpotenzial TEXT,
  Importiert TEXT,
  Auftragsstatus TEXT
);

-- Log0..Log23: one per unit (Form1.Log_und_Menue.vb INSERT); Zeitstempel must have INTEGER (numeric) affinity
-- because queries compare it with quoted literals ('1700000000').
CREATE TABLE Log0 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log1 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log2 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log3 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log4 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log5 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log6 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log7 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log8 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log9 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log10 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log11 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log12 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log13 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log14 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log15 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log16 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log17 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log18 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log19 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log20 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log21 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log22 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);
CREATE TABLE Log23 (Strom1 INTEGER, Strom2 INTEGER, Strom3 INTEGER, Strom4 INTEGER, Spannung1 TEXT, Spannung2 TEXT, Spannung3 TEXT, Spannung4 TEXT, Seriennummer INTEGER, Typnummer INTEGER, Unit INTEGER, Zeitstempel INTEGER, Zeit TEXT, Flaeche1 TEXT, Flaeche2 TEXT, Flaeche3 TEXT, Flaeche4 TEXT, Auftrag1 TEXT, Auftrag2 TEXT, Auftrag3 TEXT, Auftrag4 TEXT, Programm1 TEXT, Programm2 TEXT, Programm3 TEXT, Programm4 TEXT, Bezeichnung TEXT, nn TEXT, nn11 TEXT, nn21 TEXT, nn31 TEXT, Field40 TEXT, nn12 TEXT, nn22 TEXT, nn32 TEXT, nn42 TEXT);

-- PRE: bath positions 1..24, only UPDATEd (Form1.Funktionen.vb:257) and read with SELECT * (Form1.Funktionen.vb:298).
CREATE TABLE PRE (
  Badposition INTEGER PRIMARY KEY,
  Prozessname TEXT NOT NULL DEFAULT '',
  Bezeichnung_Substanz TEXT NOT NULL DEFAULT ';;;',
  Intervall_Substanz TEXT NOT NULL DEFAULT ';;;',
  Vorgabemenge_Substanz TEXT NOT NULL DEFAULT ';;;',
  Dossierte_Menge TEXT NOT NULL DEFAULT ';;;',
  Zuordnung_Units TEXT NOT NULL DEFAULT ';0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0',
  pH_SOLL TEXT NOT NULL DEFAULT '',
  pH_kalibrieren_digits TEXT NOT NULL DEFAULT '',
  pH_kalibrieren_Werte TEXT NOT NULL DEFAULT '',
  Comport TEXT NOT NULL DEFAULT '',
  Baud TEXT NOT NULL DEFAULT '',
  Gestartet TEXT NOT NULL DEFAULT '',
  D1 TEXT NOT NULL DEFAULT '',
  D2 TEXT NOT NULL DEFAULT '',
  D3 TEXT NOT NULL DEFAULT '',
  D4 TEXT NOT NULL DEFAULT '',
  D5 TEXT NOT NULL DEFAULT '',
  D6 TEXT NOT NULL DEFAULT '',
  T1 TEXT NOT NULL DEFAULT '',
  T2 TEXT NOT NULL DEFAULT '',
  T3 TEXT NOT NULL DEFAULT '',
  T4 TEXT NOT NULL DEFAULT '',
  T5 TEXT NOT NULL DEFAULT '',
  T6 TEXT NOT NULL DEFAULT ''
);

-- Suchen1: target of INSERT..SELECT DISTINCT in Form1.Funktionen.vb:38 (never read back).
CREATE TABLE Suchen1 ("1" TEXT);

-- ---------- required rows ----------
INSERT INTO comport_config (Element,"1","2","4","5","6",Field15,Field16) VALUES ('Dateilink','','','','60','0','0','0');
INSERT INTO comport_config (Element,"1","2","3") VALUES ('Eingriffzeiten','000h30m00s','001h00m00s','002h00m00s');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet,"1","2") VALUES ('Display_Com_Port1','COM1','115200','0','Checkstate=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;','HMI_Units=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet,"1","2") VALUES ('Display_Com_Port2','COM1','115200','0','Checkstate=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;','HMI_Units=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet,"1","2") VALUES ('Display_Com_Port3','COM1','115200','0','Checkstate=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;','HMI_Units=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet,"1","2") VALUES ('Display_Com_Port4','COM1','115200','0','Checkstate=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;','HMI_Units=;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;0;');
-- one row per Cc_comport control (cc_comport.cc_comport_start): Comport, Baudrate, Geoeffnet, "3" = unit name.
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport1','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport2','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport3','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport4','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport5','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport6','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport7','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport8','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport9','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport10','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport11','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport12','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport13','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport14','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport15','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport16','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport17','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport18','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport19','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport20','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport21','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport22','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport23','COM1','115200','0');
INSERT INTO comport_config (Element,Comport,Baudrate,Geoeffnet) VALUES ('Cc_comport24','COM1','115200','0');
WITH RECURSIVE n(i) AS (SELECT 1 UNION ALL SELECT i+1 FROM n WHERE i<24) INSERT INTO PRE (Badposition) SELECT i FROM n;
