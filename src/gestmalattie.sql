CREATE TABLE QUALIFICA (
    CodQualifica VARCHAR(1) NOT NULL PRIMARY KEY,
    Qualifica VARCHAR(50)
);
CREATE TABLE TIPOASSENZA (
    CodTipoAssenza VARCHAR(1) COLLATE NOCASE NOT NULL PRIMARY KEY,
    TipoAssenza VARCHAR(50),
    TipoAssenzaEsteso VARCHAR(50),
    TipoRetribuzione VARCHAR(1)
);
CREATE TABLE DIPENDENTI (
    IdDipendente INTEGER PRIMARY KEY AUTOINCREMENT,
    Matricola VARCHAR(15),
    Cognome VARCHAR(50),
    Nome VARCHAR(50),
    Sesso VARCHAR(1),
    DataAssunzione DATETIME,
    CodQualifica VARCHAR(1),
    FlagEliminato VARCHAR(1)
);
CREATE TABLE MALATTIE (
    IdMalattia INTEGER PRIMARY KEY AUTOINCREMENT,
    IdDipendente INT NOT NULL,
    DataInizio DATETIME NOT NULL,
    DataFine DATETIME,
    CodTipoAssenza VARCHAR(1) COLLATE NOCASE,
    BonusOspedale SMALLINT DEFAULT 0,
    BonusMalattia SMALLINT DEFAULT 0,
    Pagati_100 SMALLINT DEFAULT 0,
    Pagati_50 SMALLINT DEFAULT 0,
    Penalizzati_100 SMALLINT DEFAULT 0,
    Penalizzati_50 SMALLINT DEFAULT 0,
    TotPagabili_100 SMALLINT DEFAULT 0,
    FlagPenalizzazione VARCHAR(1),
    FlagProseguimento VARCHAR(1),
    Non_Pagati INT DEFAULT 0
);
CREATE TABLE FESTIVITA (
    IdFestivita INTEGER PRIMARY KEY AUTOINCREMENT,
    Giorno SMALLINT DEFAULT 0,
    Mese SMALLINT DEFAULT 0,
    Anno SMALLINT DEFAULT 0,
    Descrizione VARCHAR(50),
    FlagFissa VARCHAR(1)
);
CREATE VIEW QueryDipendenti AS
    SELECT DIPENDENTI.IdDipendente AS IdDipendente, DIPENDENTI.Matricola AS Matricola,
           DIPENDENTI.Cognome AS Cognome, DIPENDENTI.Nome AS Nome, DIPENDENTI.Sesso AS Sesso,
           DIPENDENTI.DataAssunzione AS DataAssunzione, QUALIFICA.Qualifica AS Qualifica,
           DIPENDENTI.FlagEliminato AS FlagEliminato
    FROM DIPENDENTI INNER JOIN QUALIFICA ON DIPENDENTI.CodQualifica = QUALIFICA.CodQualifica
    WHERE DIPENDENTI.FlagEliminato <> 'S';
CREATE VIEW QueryMalattie AS
    SELECT MALATTIE.DataInizio AS DataInizio, MALATTIE.DataFine AS DataFine,
           MALATTIE.DataFine - MALATTIE.DataInizio + 1 AS Durata,
           MALATTIE.CodTipoAssenza AS CodTipoAssenza, TIPOASSENZA.TipoAssenza AS TipoAssenza,
           MALATTIE.BonusOspedale AS BonusOspedale, MALATTIE.BonusMalattia AS BonusMalattia,
           MALATTIE.Pagati_100 AS Pagati_100, MALATTIE.Pagati_50 AS Pagati_50,
           MALATTIE.FlagPenalizzazione AS FlagPenalizzazione, MALATTIE.IdDipendente AS IdDipendente,
           MALATTIE.Non_Pagati AS Non_Pagati, NULL AS UltimoEvento
    FROM MALATTIE INNER JOIN TIPOASSENZA ON MALATTIE.CodTipoAssenza = TIPOASSENZA.CodTipoAssenza;
INSERT INTO TIPOASSENZA (CodTipoAssenza, TipoAssenza) VALUES ('M', 'Malattia');
INSERT INTO TIPOASSENZA (CodTipoAssenza, TipoAssenza) VALUES ('O', 'Ricovero ospedaliero');
INSERT INTO TIPOASSENZA (CodTipoAssenza, TipoAssenza) VALUES ('C', 'Cooley, emodialisi, neoplasie');
INSERT INTO TIPOASSENZA (CodTipoAssenza, TipoAssenza) VALUES ('A', 'Aspettativa');
INSERT INTO QUALIFICA (CodQualifica, Qualifica) VALUES ('I', 'Impiegato');
INSERT INTO QUALIFICA (CodQualifica, Qualifica) VALUES ('O', 'Operaio');
