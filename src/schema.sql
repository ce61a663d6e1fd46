-- The MetabolicBuster database: the basic information (one row, ID 1) and the daily log.
CREATE TABLE t_metabolic1 (
    ID INTEGER PRIMARY KEY,
    Namae TEXT,
    Seibetu TEXT,
    Shintyou TEXT,
    Passwd TEXT,
    Age TEXT,
    KikanFrom TEXT,
    KikanTo TEXT,
    MokuhyoWeight REAL
);
INSERT INTO t_metabolic1 (ID) VALUES (1);

CREATE TABLE t_metabolic2 (
    MyDataID INTEGER PRIMARY KEY AUTOINCREMENT,
    Hiduke TEXT,
    Taijyuu REAL,
    BMI REAL,
    Taisibou REAL,
    Ketuatu_ue INTEGER,
    Ketuatu_sita INTEGER,
    Kettouti INTEGER,
    Hemogurobin REAL,
    Sessyu_cal INTEGER,
    Syouhi_cal INTEGER,
    Nikki_Comment TEXT
);
