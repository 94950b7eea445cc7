-- The database of part 002: every table and column that the program reads and writes.
-- Plain SQL (SQL Server types). The SQL Server stand-in (stubs/sqlserver) creates its SQLite
-- database from this file when the database file is missing.
-- Every table has Id, the row key; every table but Uzytkownicy has Id_Uzytkownika (Uzytkownicy.Id).

-- Users: the login form lists them and adds new ones.
CREATE TABLE Uzytkownicy (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Nazwa NVARCHAR(100) NOT NULL
);

-- Exercise results (Wykresy_postepu_Class): one row per user and day, the day's best score and its level.
CREATE TABLE PPW_Linie (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PPW_ObiektyRoz (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PPW_Piramidy (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PPW_SlowaRoz (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PPW_ZdaniaRoz (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PPW_wDwochLiniach (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie1 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie2 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie3 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie4 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie5 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie6 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie7 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie8 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE PzT_cwiczenie9 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE TM_cwiczenie9 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE TM_cwiczenie11 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE TM_cwiczenie12 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE TM_cwiczenie13 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE TM_cwiczenie14 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_KwadratyPamieciowe (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_LiczenieWPamieci (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_UkladanieObrazkow (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_UkladyKwadratow (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_cwiczenie6 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_cwiczenie7 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_cwiczenie8 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_cwiczenie9 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_cwiczenie10 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_cwiczenie11 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE Techniki_pamieciowe_zapamietywanieCiagow (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_SumowanieKostek (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_WiekszeMniejszeRowne (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_cwiczenie7 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_cwiczenie8 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_podobienstwa (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_poszukiwanieliter (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

CREATE TABLE dzialania_matematyczne_sekwencje (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);

-- Reading speed weeks (Szybkosc_czytania_class.na_exicie/polaczenie): words per minute and comprehension in %.
CREATE TABLE SzybkoscCzytania_tydzien1 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    SnM INT NOT NULL,
    Poziom_zrozumienia_tekstu INT NOT NULL
);

CREATE TABLE SzybkoscCzytania_tydzien2 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    SnM INT NOT NULL,
    Poziom_zrozumienia_tekstu INT NOT NULL
);

CREATE TABLE SzybkoscCzytania_tydzien3 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    SnM INT NOT NULL,
    Poziom_zrozumienia_tekstu INT NOT NULL
);

CREATE TABLE SzybkoscCzytania_tydzien4 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    SnM INT NOT NULL,
    Poziom_zrozumienia_tekstu INT NOT NULL
);

CREATE TABLE SzybkoscCzytania_tydzien5 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    SnM INT NOT NULL,
    Poziom_zrozumienia_tekstu INT NOT NULL
);

CREATE TABLE SzybkoscCzytania_tydzien6 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    SnM INT NOT NULL,
    Poziom_zrozumienia_tekstu INT NOT NULL
);

-- Course weeks: the date each of the week's five days was done (update_Tydzien); NULL until then. One row per user (Create_tydzien).
CREATE TABLE Tydzien1 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    d1 DATETIME NULL,
    d2 DATETIME NULL,
    d3 DATETIME NULL,
    d4 DATETIME NULL,
    d5 DATETIME NULL
);

CREATE TABLE Tydzien2 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    d1 DATETIME NULL,
    d2 DATETIME NULL,
    d3 DATETIME NULL,
    d4 DATETIME NULL,
    d5 DATETIME NULL
);

CREATE TABLE Tydzien3 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    d1 DATETIME NULL,
    d2 DATETIME NULL,
    d3 DATETIME NULL,
    d4 DATETIME NULL,
    d5 DATETIME NULL
);

CREATE TABLE Tydzien4 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    d1 DATETIME NULL,
    d2 DATETIME NULL,
    d3 DATETIME NULL,
    d4 DATETIME NULL,
    d5 DATETIME NULL
);

CREATE TABLE Tydzien5 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    d1 DATETIME NULL,
    d2 DATETIME NULL,
    d3 DATETIME NULL,
    d4 DATETIME NULL,
    d5 DATETIME NULL
);

CREATE TABLE Tydzien6 (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    d1 DATETIME NULL,
    d2 DATETIME NULL,
    d3 DATETIME NULL,
    d4 DATETIME NULL,
    d5 DATETIME NULL
);

-- Course controllers (update_true, checker/checker2): a flag per unlocked week or part. One row per user (Create_tydzien).
CREATE TABLE tygodnie_kontroler (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    sc1 BIT NOT NULL DEFAULT 0,
    sc2 BIT NOT NULL DEFAULT 0,
    sc3 BIT NOT NULL DEFAULT 0,
    sc4 BIT NOT NULL DEFAULT 0,
    sc5 BIT NOT NULL DEFAULT 0,
    sc6 BIT NOT NULL DEFAULT 0,
    sc7 BIT NOT NULL DEFAULT 0,
    sc8 BIT NOT NULL DEFAULT 0,
    sc9 BIT NOT NULL DEFAULT 0,
    sc10 BIT NOT NULL DEFAULT 0,
    sc11 BIT NOT NULL DEFAULT 0,
    sc12 BIT NOT NULL DEFAULT 0,
    sc13 BIT NOT NULL DEFAULT 0,
    sc14 BIT NOT NULL DEFAULT 0,
    sc15 BIT NOT NULL DEFAULT 0,
    sc16 BIT NOT NULL DEFAULT 0
);

CREATE TABLE szybkoscCzytania_kontroler (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    sc1 BIT NOT NULL DEFAULT 0,
    sc2 BIT NOT NULL DEFAULT 0,
    sc3 BIT NOT NULL DEFAULT 0,
    sc4 BIT NOT NULL DEFAULT 0,
    sc5 BIT NOT NULL DEFAULT 0,
    sc6 BIT NOT NULL DEFAULT 0,
    sc7 BIT NOT NULL DEFAULT 0,
    sc8 BIT NOT NULL DEFAULT 0,
    sc9 BIT NOT NULL DEFAULT 0,
    sc10 BIT NOT NULL DEFAULT 0,
    sc11 BIT NOT NULL DEFAULT 0,
    sc12 BIT NOT NULL DEFAULT 0,
    sc13 BIT NOT NULL DEFAULT 0,
    sc14 BIT NOT NULL DEFAULT 0,
    sc15 BIT NOT NULL DEFAULT 0,
    sc16 BIT NOT NULL DEFAULT 0
);

-- Sounds for digits (aktualizacjaglosek inserts the user's row).
CREATE TABLE superpamiec (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    cyfra_0 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_1 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_2 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_3 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_4 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_5 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_6 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_7 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_8 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_9 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_00 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_11 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_22 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_33 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_44 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_55 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_66 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_77 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_88 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_99 NVARCHAR(50) NOT NULL DEFAULT ''
);

-- Words for the numbers 0-99 (aktualizacjaSlow, updatee_zapamietywanieLiczb). One row per user (Create_tydzien).
CREATE TABLE Cyfry_slowa (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    cyfra_0 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_1 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_2 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_3 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_4 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_5 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_6 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_7 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_8 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_9 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_10 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_11 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_12 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_13 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_14 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_15 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_16 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_17 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_18 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_19 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_20 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_21 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_22 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_23 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_24 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_25 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_26 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_27 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_28 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_29 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_30 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_31 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_32 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_33 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_34 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_35 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_36 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_37 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_38 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_39 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_40 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_41 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_42 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_43 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_44 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_45 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_46 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_47 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_48 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_49 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_50 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_51 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_52 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_53 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_54 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_55 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_56 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_57 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_58 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_59 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_60 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_61 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_62 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_63 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_64 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_65 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_66 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_67 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_68 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_69 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_70 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_71 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_72 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_73 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_74 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_75 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_76 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_77 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_78 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_79 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_80 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_81 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_82 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_83 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_84 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_85 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_86 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_87 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_88 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_89 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_90 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_91 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_92 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_93 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_94 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_95 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_96 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_97 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_98 NVARCHAR(50) NOT NULL DEFAULT '',
    cyfra_99 NVARCHAR(50) NOT NULL DEFAULT ''
);

-- Words for the cards of each suit (aktualizacjaKart). One row per user (Create_tydzien).
CREATE TABLE karty_serca (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    S_As NVARCHAR(50) NOT NULL DEFAULT '',
    S_2 NVARCHAR(50) NOT NULL DEFAULT '',
    S_3 NVARCHAR(50) NOT NULL DEFAULT '',
    S_4 NVARCHAR(50) NOT NULL DEFAULT '',
    S_5 NVARCHAR(50) NOT NULL DEFAULT '',
    S_6 NVARCHAR(50) NOT NULL DEFAULT '',
    S_7 NVARCHAR(50) NOT NULL DEFAULT '',
    S_8 NVARCHAR(50) NOT NULL DEFAULT '',
    S_9 NVARCHAR(50) NOT NULL DEFAULT '',
    S_10 NVARCHAR(50) NOT NULL DEFAULT '',
    S_J NVARCHAR(50) NOT NULL DEFAULT '',
    S_Q NVARCHAR(50) NOT NULL DEFAULT '',
    S_K NVARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE karty_wino (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    S_As NVARCHAR(50) NOT NULL DEFAULT '',
    S_2 NVARCHAR(50) NOT NULL DEFAULT '',
    S_3 NVARCHAR(50) NOT NULL DEFAULT '',
    S_4 NVARCHAR(50) NOT NULL DEFAULT '',
    S_5 NVARCHAR(50) NOT NULL DEFAULT '',
    S_6 NVARCHAR(50) NOT NULL DEFAULT '',
    S_7 NVARCHAR(50) NOT NULL DEFAULT '',
    S_8 NVARCHAR(50) NOT NULL DEFAULT '',
    S_9 NVARCHAR(50) NOT NULL DEFAULT '',
    S_10 NVARCHAR(50) NOT NULL DEFAULT '',
    S_J NVARCHAR(50) NOT NULL DEFAULT '',
    S_Q NVARCHAR(50) NOT NULL DEFAULT '',
    S_K NVARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE karty_dzwonki (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    S_As NVARCHAR(50) NOT NULL DEFAULT '',
    S_2 NVARCHAR(50) NOT NULL DEFAULT '',
    S_3 NVARCHAR(50) NOT NULL DEFAULT '',
    S_4 NVARCHAR(50) NOT NULL DEFAULT '',
    S_5 NVARCHAR(50) NOT NULL DEFAULT '',
    S_6 NVARCHAR(50) NOT NULL DEFAULT '',
    S_7 NVARCHAR(50) NOT NULL DEFAULT '',
    S_8 NVARCHAR(50) NOT NULL DEFAULT '',
    S_9 NVARCHAR(50) NOT NULL DEFAULT '',
    S_10 NVARCHAR(50) NOT NULL DEFAULT '',
    S_J NVARCHAR(50) NOT NULL DEFAULT '',
    S_Q NVARCHAR(50) NOT NULL DEFAULT '',
    S_K NVARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE karty_zyro (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    S_As NVARCHAR(50) NOT NULL DEFAULT '',
    S_2 NVARCHAR(50) NOT NULL DEFAULT '',
    S_3 NVARCHAR(50) NOT NULL DEFAULT '',
    S_4 NVARCHAR(50) NOT NULL DEFAULT '',
    S_5 NVARCHAR(50) NOT NULL DEFAULT '',
    S_6 NVARCHAR(50) NOT NULL DEFAULT '',
    S_7 NVARCHAR(50) NOT NULL DEFAULT '',
    S_8 NVARCHAR(50) NOT NULL DEFAULT '',
    S_9 NVARCHAR(50) NOT NULL DEFAULT '',
    S_10 NVARCHAR(50) NOT NULL DEFAULT '',
    S_J NVARCHAR(50) NOT NULL DEFAULT '',
    S_Q NVARCHAR(50) NOT NULL DEFAULT '',
    S_K NVARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE Trening_losowy (
    Id INT IDENTITY(1,1) NOT NULL PRIMARY KEY,
    Id_Uzytkownika INT NOT NULL,
    Data DATETIME NOT NULL,
    Punkty INT NOT NULL,
    Poziom INT NOT NULL
);
