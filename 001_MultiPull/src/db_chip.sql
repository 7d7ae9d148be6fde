-- Schema of the chip-card database db_chip (MySQL / MariaDB), as the Chip_* screens, GenericChip,
-- Chip_UsbReport and F_T_wifi* read and write it, with the user GenericChip.apro_db_chip connects as.
-- Amounts are kept as text with a decimal comma ("12,50"), as the code writes and reads them.
-- Load with: mysql < db_chip.sql

CREATE DATABASE IF NOT EXISTS db_chip CHARACTER SET utf8mb4;
USE db_chip;

-- Customer register (Chip_Archivio); data is ddmmyyyy text.
CREATE TABLE IF NOT EXISTS chip_tab_iscritti (
    codice INT NOT NULL PRIMARY KEY,
    cognome VARCHAR(50),
    nome VARCHAR(50),
    tel1 VARCHAR(100),
    email VARCHAR(100),
    tessera VARCHAR(100),
    data VARCHAR(10),
    tipologia VARCHAR(50),
    cod_tip INT
);

-- Black list (Chip_Banditi, Chip_Banditi_wifi, Chip_UsbBanditi).
CREATE TABLE IF NOT EXISTS chip_tab_banditi (
    codice INT NOT NULL PRIMARY KEY,
    cognome VARCHAR(50),
    nome VARCHAR(50),
    tipologia VARCHAR(50)
);

-- Card movements. codice_operazione: 0 balance setup, 1 charge, 2 spent on a field.
-- A record read twice from a unit's USB report is refused as a duplicate (Chip_UsbReport, error 1062).
CREATE TABLE IF NOT EXISTS chip_tab_report (
    codice INT NOT NULL,
    data DATETIME NOT NULL,
    device VARCHAR(50) NOT NULL DEFAULT '',
    saldo VARCHAR(20),
    importo VARCHAR(20),
    importo_cassa VARCHAR(20),
    bonus VARCHAR(20),
    premio VARCHAR(20),
    cauzione VARCHAR(20),
    balance_chip VARCHAR(20),
    codice_operazione INT NOT NULL DEFAULT 0,
    disciplina INT,
    UNIQUE KEY movimento (codice, data, device, codice_operazione)
);

-- One row: club code, delete password, charge limit, deposit, credit expiry, point conversion.
CREATE TABLE IF NOT EXISTS chip_tab_setup (
    numero_chip VARCHAR(8),
    del_chip VARCHAR(8),
    max_chip VARCHAR(10),
    cauzione VARCHAR(20),
    scadenza DATETIME,
    conversione VARCHAR(20)
);

-- Customer types and disciplines: Chip_Setup renames them, an Access import replaces them.
CREATE TABLE IF NOT EXISTS chip_tab_tipologie (
    codice INT NOT NULL PRIMARY KEY,
    tipologia VARCHAR(50)
);

CREATE TABLE IF NOT EXISTS chip_tab_discipline (
    codice INT NOT NULL PRIMARY KEY,
    disciplina VARCHAR(50)
);

-- Price list of a discipline (Chip_Prices_wifi): the price of 1 to 10 points.
CREATE TABLE IF NOT EXISTS chip_tab_prezzi (
    cod_disc INT NOT NULL PRIMARY KEY,
    punti1 VARCHAR(20), punti2 VARCHAR(20), punti3 VARCHAR(20), punti4 VARCHAR(20), punti5 VARCHAR(20),
    punti6 VARCHAR(20), punti7 VARCHAR(20), punti8 VARCHAR(20), punti9 VARCHAR(20), punti10 VARCHAR(20)
);

INSERT INTO chip_tab_setup (max_chip, cauzione)
    SELECT '100', '10,00' FROM DUAL WHERE NOT EXISTS (SELECT * FROM chip_tab_setup);
INSERT IGNORE INTO chip_tab_tipologie (codice, tipologia) VALUES (1, 'Tipo 1'), (2, 'Tipo 2'), (3, 'Tipo 3'), (4, 'Tipo 4'), (5, 'Tipo 5');
INSERT IGNORE INTO chip_tab_discipline (codice, disciplina) VALUES (1, 'Trap'), (2, 'Skeet'), (3, 'Compak'), (4, 'DTrap'), (5, 'FU-DTL');
INSERT IGNORE INTO chip_tab_prezzi (cod_disc, punti1, punti2, punti3, punti4, punti5, punti6, punti7, punti8, punti9, punti10) VALUES
    (1, '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00'),
    (2, '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00'),
    (3, '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00'),
    (4, '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00'),
    (5, '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00', '0,00');

-- The user GenericChip.apro_db_chip connects as.
CREATE USER IF NOT EXISTS 'chip_user'@'127.0.0.1' IDENTIFIED BY 'YOUR_DB_PASSWORD';
CREATE USER IF NOT EXISTS 'chip_user'@'localhost' IDENTIFIED BY 'YOUR_DB_PASSWORD';
GRANT ALL PRIVILEGES ON db_chip.* TO 'chip_user'@'127.0.0.1';
GRANT ALL PRIVILEGES ON db_chip.* TO 'chip_user'@'localhost';
FLUSH PRIVILEGES;
