-- PrisaTec station-local database (connection cnConection, conexao.mdb): table tabela, one row.
-- Made by the build with the sqlite3 command; read through stubs/OleDb.

BEGIN TRANSACTION;

CREATE TABLE tabela (
    usuariologin             INT DEFAULT 0,
    nomepasta                VARCHAR(255) COLLATE NOCASE NULL  -- server folder; '' makes a station ask again
);

INSERT INTO tabela (usuariologin, nomepasta) VALUES (1, '');

COMMIT;
