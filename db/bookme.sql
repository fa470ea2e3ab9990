-- BookMe schema: tables, the views that the program reads and writes, to_date and pkg_location.
-- Written for MariaDB in Oracle mode (sql_mode=ORACLE), the stand-in for the Oracle server.
SET sql_mode = 'ORACLE';

CREATE TABLE personne (
    pers_no        INT AUTO_INCREMENT PRIMARY KEY,
    pers_nom       VARCHAR2(30) NOT NULL,
    pers_prenom    VARCHAR2(30) NOT NULL,
    pers_tel       VARCHAR2(20),
    pers_adresse   VARCHAR2(50),
    pers_mail      VARCHAR2(30),
    pers_isAdmin   NUMBER(1) DEFAULT 0 NOT NULL,
    pers_isArchive NUMBER(1) DEFAULT 0 NOT NULL
);

CREATE TABLE motdepasse (
    pwd_pers_no INT PRIMARY KEY REFERENCES personne (pers_no),
    pwd_md5     VARCHAR2(32) NOT NULL
);

CREATE TABLE stock (
    stock_no        INT AUTO_INCREMENT PRIMARY KEY,
    stock_type      VARCHAR2(10) NOT NULL,
    stock_marque    VARCHAR2(30) NOT NULL,
    stock_taille    NUMBER(3) NOT NULL,
    stock_isArchive NUMBER(1) DEFAULT 0 NOT NULL
);

CREATE TABLE location (
    loca_no         INT AUTO_INCREMENT PRIMARY KEY,
    loca_heureDebut DATE NOT NULL,
    loca_heureFin   DATE NOT NULL,
    loca_pers_no    INT NOT NULL REFERENCES personne (pers_no),
    loca_isArchive  NUMBER(1) DEFAULT 0 NOT NULL
);

-- A rental's paddles, one row each; a rental's windsurf sets, one row a planche with its voile.
CREATE TABLE locaPaddle (
    loca_no  INT NOT NULL REFERENCES location (loca_no) ON DELETE CASCADE,
    stock_no INT NOT NULL REFERENCES stock (stock_no)
);

CREATE TABLE locaPV (
    loca_no   INT NOT NULL REFERENCES location (loca_no) ON DELETE CASCADE,
    planche_no INT NOT NULL REFERENCES stock (stock_no),
    voile_no   INT NOT NULL REFERENCES stock (stock_no)
);

CREATE VIEW vw_persMod AS
    SELECT pers_no, pers_nom, pers_prenom, pers_tel, pers_adresse, pers_mail, pers_isAdmin, pers_isArchive
    FROM personne;
CREATE VIEW vw_pers AS
    SELECT pers_no, pers_nom, pers_prenom, pers_tel, pers_adresse, pers_mail, pers_isAdmin
    FROM personne WHERE pers_isArchive = 0;
CREATE VIEW vw_pwd AS SELECT pwd_pers_no, pwd_md5 FROM motdepasse;

CREATE VIEW vw_stockMod AS
    SELECT stock_no, stock_type, stock_marque, stock_taille, stock_isArchive FROM stock;
CREATE VIEW vw_stock AS
    SELECT stock_no, stock_type, stock_marque, stock_taille FROM stock WHERE stock_isArchive = 0;

CREATE VIEW vw_locaMod AS
    SELECT loca_no, loca_heureDebut, loca_heureFin, loca_pers_no, loca_isArchive FROM location;
CREATE VIEW vw_locaClient AS
    SELECT l.loca_no, l.loca_heureDebut, l.loca_heureFin, l.loca_isArchive,
           p.pers_no, p.pers_nom, p.pers_prenom, p.pers_tel, p.pers_adresse, p.pers_mail
    FROM location l JOIN personne p ON p.pers_no = l.loca_pers_no;

CREATE VIEW vw_matPadMod AS SELECT loca_no, stock_no FROM locaPaddle;
CREATE VIEW vw_matPVMod AS SELECT loca_no, planche_no, voile_no FROM locaPV;

-- Every piece of equipment of every rental, one row each.
CREATE VIEW vw_locaStock AS
    SELECT loca_no, stock_no FROM locaPaddle
    UNION ALL SELECT loca_no, planche_no FROM locaPV
    UNION ALL SELECT loca_no, voile_no FROM locaPV;

CREATE VIEW vw_matLoca AS
    SELECT s.stock_no, s.stock_type, s.stock_marque, s.stock_taille, ls.loca_no
    FROM vw_locaStock ls JOIN stock s ON s.stock_no = ls.stock_no;
CREATE VIEW vw_stockLoca AS
    SELECT s.stock_no, s.stock_type, l.loca_no, l.loca_heureDebut, l.loca_heureFin, l.loca_isArchive
    FROM vw_locaStock ls JOIN stock s ON s.stock_no = ls.stock_no JOIN location l ON l.loca_no = ls.loca_no;
CREATE VIEW vw_matClient AS
    SELECT s.stock_no, s.stock_type, s.stock_marque, s.stock_taille, l.loca_pers_no
    FROM vw_locaStock ls JOIN stock s ON s.stock_no = ls.stock_no JOIN location l ON l.loca_no = ls.loca_no;

DELIMITER $$
-- Oracle's to_date(text, format) for the format elements that the program uses.
CREATE FUNCTION to_date(t VARCHAR2, f VARCHAR2) RETURN DATE AS
BEGIN
    RETURN STR_TO_DATE(t, REPLACE(REPLACE(REPLACE(REPLACE(REPLACE(lower(f),
        'hh24', '%H'), 'yyyy', '%Y'), 'mi', '%i'), 'mm', '%m'), 'dd', '%d'));
END;
$$
CREATE PACKAGE pkg_location AS
    FUNCTION GetLastLocaNo RETURN INT;
END;
$$
CREATE PACKAGE BODY pkg_location AS
    -- Number of the rental that this session inserted last.
    FUNCTION GetLastLocaNo RETURN INT AS
    BEGIN
        RETURN LAST_INSERT_ID();
    END;
END;
$$
DELIMITER ;

-- The first administrator, so that a new install can log in: admin.bookme, password admin.
INSERT INTO personne (pers_nom, pers_prenom, pers_isAdmin) VALUES ('bookme', 'admin', 1);
INSERT INTO motdepasse VALUES (1, '21232f297a57a5a743894a0e4a801fc3');
