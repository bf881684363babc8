-- Blank work database (EvdaVia_Branco.mdb, copied to EvdaVia_Trab.mdb at start); built with sqlite3 after build.
-- Column types carry Jet type names (see stubs/Jet.vb). Yes/No is -1/0.
BEGIN;

CREATE TABLE Amostragens (
    Index_Amostra LONG NOT NULL PRIMARY KEY,
    QtdeRegistros INTEGER,
    NomePonto TEXT(50),
    Tipo_Cone INTEGER,
    Data_Time DATETIME,
    Latitude_Num DOUBLE,
    Latitude_Orientacao TEXT(50),
    Latitude_NumString TEXT(50),
    Latitude_Decimal DOUBLE,
    Latitude_String TEXT(50),
    Longitude_Num DOUBLE,
    Longitude_Orientacao TEXT(50),
    Longitude_NumString TEXT(50),
    Longitude_Decimal DOUBLE,
    Longitude_String TEXT(50),
    IntervaloAquisicao INTEGER,
    RP_MaxN DOUBLE,
    RP_MaxPa DOUBLE,
    RP_MaxKg DOUBLE,
    Prof_RPMax INTEGER,
    TipoAmostragem TEXT(50),
    RP_Calc DOUBLE,
    UTM_Easting DOUBLE,
    UTM_Northing DOUBLE,
    UTM_Zone TEXT(20)
);

CREATE TABLE Aquisicoes (
    Index_Amostra INTEGER,
    Index_Registro INTEGER,
    Profundidade INTEGER,
    RP_N CURRENCY,
    RP_Pa CURRENCY,
    RP_Kg DOUBLE
);

CREATE TABLE Equipamento (
    EqIndex LONG NOT NULL PRIMARY KEY,
    EqId INTEGER,
    Nome TEXT(50),
    Descricao TEXT(255),
    Versao INTEGER,
    TagEquip TEXT(60),
    DataInicial DATETIME,
    DataFinal DATETIME,
    DataDwl DATETIME
);

CREATE TABLE Information (
    VersionMajor INTEGER,
    VersionMinor INTEGER,
    VersionBuild INTEGER,
    Revision INTEGER,
    Data DATETIME
);

CREATE TABLE Escolha_IC (
    Profun_Total SMALLINT,
    Tipo_IC SMALLINT,
    Profun_Escolhida SMALLINT,
    Profun_Escolhida_Final SMALLINT,
    IntervaloAquisicao SMALLINT
);
-- One settings row: mean (Tipo_IC 0); depths and interval are filled from the samples.
INSERT INTO Escolha_IC VALUES (0, 0, 0, 0, 0);

CREATE TABLE SettingsGraficoIsolinhas (
    QtdeDivX INTEGER,
    QtdeDivY INTEGER,
    TipoCoordenadas SMALLINT,
    Concluido BIT
);
-- Degrees, a 20 x 20 grid, nothing calculated yet.
INSERT INTO SettingsGraficoIsolinhas VALUES (20, 20, 1, 0);

-- Left empty: the first load writes the default unit (1 = MPa), and an older file gets this
-- table copied with exactly one row added.
CREATE TABLE UnidadePressao (
    UnPressao SMALLINT
);

CREATE TABLE RangesGraficoIsolinhas (
    [Range] CURRENCY NOT NULL PRIMARY KEY,
    [Min] DOUBLE,
    [Max] DOUBLE,
    Cor TEXT(50),
    Habilitado BIT
);
-- RP classes in MPa; Cor is "A,R,G,B".
INSERT INTO RangesGraficoIsolinhas VALUES (1, 0, 1, '255,0,128,0', -1);
INSERT INTO RangesGraficoIsolinhas VALUES (2, 1, 2, '255,255,255,0', -1);
INSERT INTO RangesGraficoIsolinhas VALUES (3, 2, 3, '255,255,165,0', -1);
INSERT INTO RangesGraficoIsolinhas VALUES (4, 3, 10, '255,255,0,0', -1);

CREATE TABLE Marcador (
    Marcador LONG NOT NULL PRIMARY KEY,
    Lat_Grau INTEGER,
    Lat_Min INTEGER,
    Lat_Seg DOUBLE,
    Lat_DM DOUBLE,
    Lat_DMS TEXT(50),
    Long_Grau INTEGER,
    Long_Min INTEGER,
    Long_Seg DOUBLE,
    Long_DM DOUBLE,
    Long_DMS TEXT(50),
    TipoMarcador INTEGER,
    Cor TEXT(50),
    Texto TEXT(50),
    Habilitado BIT,
    Long_Dir MEMO,
    Lat_Dir MEMO
);

CREATE TABLE Poligono (
    Indice INTEGER,
    CoordX DOUBLE,
    CoordY DOUBLE,
    CoordXDD DOUBLE,
    CoordYDD DOUBLE,
    CoordXUTM DOUBLE,
    CoordYUTM DOUBLE,
    XAbsoluto DOUBLE,
    YAbsoluto DOUBLE
);

-- Rebuilt by the grid calculation; read by the sample map and the polygon screen before that.
CREATE TABLE Plot_MaxMin (
    Longitude_Num DOUBLE,
    Latitude_Num DOUBLE,
    Xm DOUBLE,
    Ym DOUBLE,
    UTM_Easting DOUBLE,
    UTM_Northing DOUBLE
);

-- Rebuilt by the grid calculation; read by the IC chart buttons before that.
CREATE TABLE Coord_Final (
    [Index] INTEGER,
    Longitude_Num DOUBLE,
    Latitude_Num DOUBLE,
    Xm DOUBLE,
    Ym DOUBLE,
    UTM_Easting DOUBLE,
    UTM_Northing DOUBLE,
    IC DOUBLE,
    Original BIT,
    PosX INTEGER,
    PosY INTEGER
);

COMMIT;
