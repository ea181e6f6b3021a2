-- PrisaTec support database (connection cnSuporte, Suporte/suporte.mdb): fuel types and the
-- vehicle catalogue (frmVeiculosSelecionar). Made by the build with the sqlite3 command; read
-- through stubs/OleDb (see prisatec.sql for the declared types).

BEGIN TRANSACTION;

-- Fuel types (auto quote form: cmbCombustivel starts at the first row).
CREATE TABLE combustivel (
    codcomb                  INT PRIMARY KEY,
    descomb                  VARCHAR(30) COLLATE NOCASE DEFAULT ''
);

-- Vehicle models offered by frmVeiculosSelecionar (searched by part of the description).
CREATE TABLE veiculos (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,
    descricao                VARCHAR(100) COLLATE NOCASE DEFAULT ''
);

INSERT INTO combustivel (codcomb, descomb) VALUES
    (0, ''), (1, 'GASOLINA'), (2, 'ÁLCOOL'), (3, 'FLEX'), (4, 'DIESEL'), (5, 'GNV');

INSERT INTO veiculos (descricao) VALUES
    ('CHEVROLET ONIX 1.0 4P'), ('CHEVROLET S10 2.8 DIESEL 4P'), ('FIAT ARGO 1.3 4P'),
    ('FIAT STRADA 1.4 2P'), ('FORD KA 1.0 4P'), ('HONDA CIVIC 2.0 4P'), ('HYUNDAI HB20 1.0 4P'),
    ('RENAULT SANDERO 1.6 4P'), ('TOYOTA COROLLA 2.0 4P'), ('VOLKSWAGEN GOL 1.0 4P'),
    ('VOLKSWAGEN POLO 1.0 TSI 4P');

COMMIT;
