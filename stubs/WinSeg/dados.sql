-- Stand-in for the WinSeg program's database (dados.mdb), which belongs to another program.
-- Only the table and columns that frmSelecionaClienteWinSeg reads; the rows are made up.
CREATE TABLE clientes (
    nome          VARCHAR(60) COLLATE NOCASE DEFAULT '',
    tipopessoa    VARCHAR(1) COLLATE NOCASE DEFAULT 'F',   -- F = física, J = jurídica
    contato       VARCHAR(40) COLLATE NOCASE DEFAULT '',
    departamento  VARCHAR(30) COLLATE NOCASE DEFAULT '',
    telefone      VARCHAR(20) COLLATE NOCASE DEFAULT '',
    fax           VARCHAR(20) COLLATE NOCASE DEFAULT '',
    email         VARCHAR(60) COLLATE NOCASE DEFAULT ''
);
INSERT INTO clientes VALUES ('Ana Beatriz Moura', 'F', 'Ana Beatriz', '', '(11) 3456-7788', '', 'ana.moura@exemplo.com.br');
INSERT INTO clientes VALUES ('Transportes Rio Claro Ltda', 'J', 'Carlos Pereira', 'Frota', '(19) 3522-1010', '(19) 3522-1011', 'frota@rioclaro.exemplo.com.br');
