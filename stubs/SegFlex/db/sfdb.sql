-- Stand-in for the SegFlex program's database (db\sfdb.mdb), which belongs to another program.
-- Only the table and columns that frmSelecionaClienteSegFlex reads; the rows are made up.
CREATE TABLE clientes (
    nome          VARCHAR(60) COLLATE NOCASE DEFAULT '',
    tipopessoa    VARCHAR(1) COLLATE NOCASE DEFAULT 'F',   -- F = física, J = jurídica
    contato       VARCHAR(40) COLLATE NOCASE DEFAULT '',
    departamento  VARCHAR(30) COLLATE NOCASE DEFAULT '',
    telefone      VARCHAR(20) COLLATE NOCASE DEFAULT '',
    fax           VARCHAR(20) COLLATE NOCASE DEFAULT '',
    email         VARCHAR(60) COLLATE NOCASE DEFAULT ''
);
INSERT INTO clientes VALUES ('Padaria Bom Pão Ltda', 'J', 'Marta Lima', 'Compras', '(21) 2233-4455', '(21) 2233-4456', 'compras@bompao.exemplo.com.br');
