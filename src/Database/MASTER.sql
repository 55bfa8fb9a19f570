-- User/master database (Islemler.MasterName = "MASTER"): schema master of the PostgreSQL database.
-- Plain PostgreSQL DDL, idempotent (stubs/SqlClient/setup loads it on each start).
CREATE SCHEMA IF NOT EXISTS master;

CREATE TABLE IF NOT EXISTS master.TKULDETAY (
    KULKOD varchar(50) PRIMARY KEY,
    KULADI varchar(100),
    KULYETKIKOD varchar(50)
);

-- Grants of a permission profile: YETKI is the numeric value of the permission enum member.
CREATE TABLE IF NOT EXISTS master.TKULYETKI (
    YETKIKOD varchar(50) NOT NULL,
    MODUL varchar(20) NOT NULL CHECK (MODUL IN ('Arac', 'Personel', 'Puantaj')),
    YETKI integer NOT NULL,
    PRIMARY KEY (YETKIKOD, MODUL, YETKI)
);

-- Seed: the configured user with a profile that grants every permission of every module.
INSERT INTO master.TKULDETAY (KULKOD, KULADI, KULYETKIKOD) VALUES ('YONETICI', 'Yönetici', 'TAM')
ON CONFLICT (KULKOD) DO NOTHING;
INSERT INTO master.TKULYETKI (YETKIKOD, MODUL, YETKI)
    SELECT 'TAM', m.modul, y.yetki
      FROM (VALUES ('Arac'), ('Personel'), ('Puantaj')) AS m(modul), generate_series(0, 1999) AS y(yetki)
ON CONFLICT DO NOTHING;
