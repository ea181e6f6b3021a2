-- Stand-in for the ConecSeg program's database (db\conecdb.mdb), which belongs to another program.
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
INSERT INTO clientes VALUES ('Roberto Alves Nunes', 'F', 'Roberto', '', '(31) 3344-5566', '', 'roberto.nunes@exemplo.com.br');
