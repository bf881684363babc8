-- Constants database (EvdaVia_Const.mdb): serial settings, devices, cones, sampling types; built with sqlite3 after build.
-- Column types carry Jet type names (see stubs/Jet.vb). Yes/No is -1/0.
BEGIN;

CREATE TABLE BaudRate (
    [Index] LONG NOT NULL PRIMARY KEY,
    Taxa INTEGER
);
INSERT INTO BaudRate VALUES (1, 1200);
INSERT INTO BaudRate VALUES (2, 2400);
INSERT INTO BaudRate VALUES (3, 4800);
INSERT INTO BaudRate VALUES (4, 9600);
INSERT INTO BaudRate VALUES (5, 19200);
INSERT INTO BaudRate VALUES (6, 38400);
INSERT INTO BaudRate VALUES (7, 57600);
INSERT INTO BaudRate VALUES (8, 115200);

-- Paridade is the value the program compares ("None", "EVEN", "ODD" without regard to case).
CREATE TABLE Paridade (
    [Index] LONG NOT NULL PRIMARY KEY,
    Paridade TEXT(50),
    Paridade_ING TEXT(50),
    Paridade_POR TEXT(50),
    Paridade_ESP TEXT(50)
);
INSERT INTO Paridade VALUES (1, 'None', 'None', 'Nenhuma', 'Ninguna');
INSERT INTO Paridade VALUES (2, 'Even', 'Even', 'Par', 'Par');
INSERT INTO Paridade VALUES (3, 'Odd', 'Odd', 'Ímpar', 'Impar');

-- Id is the device type the scan reply carries (bytes 6-7); 7 and 8 are the dataloggers the
-- program uploads from. The scan lists a device as Nome & "/V" & Versao, so Nome holds no "/"
-- and Versao is one digit.
CREATE TABLE Equipamento (
    [Order] LONG NOT NULL PRIMARY KEY,
    Id SMALLINT,
    Nome TEXT(50),
    Descricao TEXT(250),
    Descricao_ING TEXT(250),
    Descricao_POR TEXT(250),
    Descricao_ESP TEXT(250),
    Versao INTEGER,
    QtdeAnaEntradas INTEGER,
    IndexAnaE INTEGER,
    QtdeAnaSaidas INTEGER,
    IndexAnaS INTEGER,
    QtdeDigEntradas INTEGER,
    IndexDE INTEGER,
    QtdeDigSaidas INTEGER,
    IndexDS INTEGER,
    QtdeAlarmesCanal INTEGER,
    IndexA INTEGER,
    Mostrar BIT
);
INSERT INTO Equipamento VALUES (1, 1, 'PN-1', 'Penetrômetro eletrônico PN-1',
    'Electronic penetrometer PN-1', 'Penetrômetro eletrônico PN-1', 'Penetrómetro electrónico PN-1',
    1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, -1);
INSERT INTO Equipamento VALUES (2, 7, 'PD-7', 'Datalogger de penetrômetro PD-7',
    'Penetrometer datalogger PD-7', 'Datalogger de penetrômetro PD-7', 'Registrador de penetrómetro PD-7',
    1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, -1);
INSERT INTO Equipamento VALUES (3, 8, 'PD-8', 'Datalogger de penetrômetro PD-8 com GPS',
    'Penetrometer datalogger PD-8 with GPS', 'Datalogger de penetrômetro PD-8 com GPS', 'Registrador de penetrómetro PD-8 con GPS',
    1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 0, -1);

-- The device sends the cone type as an ASCII digit (upload byte 6). Cone base areas of the
-- ASAE standard cones: 12.83 mm (129 mm2) and 20.27 mm (323 mm2) base diameter.
CREATE TABLE TipoCone (
    TipoCone LONG NOT NULL PRIMARY KEY,
    Area_mm2 DOUBLE,
    Area_m2 DOUBLE
);
INSERT INTO TipoCone VALUES (1, 129, 0.000129);
INSERT INTO TipoCone VALUES (2, 323, 0.000323);

-- The device sends the sampling type as an ASCII digit (upload byte 54).
CREATE TABLE TipoAmostragem (
    TipoAmostragem LONG NOT NULL PRIMARY KEY,
    Amostragem TEXT(50)
);
INSERT INTO TipoAmostragem VALUES (0, 'Manual');
INSERT INTO TipoAmostragem VALUES (1, 'Automática');

COMMIT;
