-- PrisaTec main database (connection cn): schema and first-install rows.
-- The build makes prisatec.mdb from this file with the sqlite3 command (target CriaBancos in
-- PrisaTec.vbproj); the file is an SQLite database read through stubs/OleDb.
--
-- Declared types are the ones for which Mono.Data.Sqlite hands out Jet's .NET types:
--   INT -> Int32 (Access Long; also used where Access may have had Integer/Byte), DOUBLE -> Double
--   (Access Double/Single/Currency), DATETIME -> DateTime (stored as 'yyyy-MM-dd HH:mm:ss' text),
--   VARCHAR(n)/TEXT -> String (Text/Memo). AutoNumber keys are INTEGER PRIMARY KEY AUTOINCREMENT
--   (SQLite reports Int64; the OleDb stand-in hands them out as Int32).
-- Text columns are COLLATE NOCASE: Jet compares and sorts text without regard to case.
-- Numeric columns default to 0 and text columns the code reads without a NULL check default to ''.

PRAGMA foreign_keys = OFF;
BEGIN TRANSACTION;

-- Broker settings / preferences; loaded into dsParametros at start-up.  Key: single row, no key referenced (code reads Rows(0) / updates without WHERE)
CREATE TABLE parametros (
    nome                     VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text; broker name; blank blocks new quotes
    endereco                 VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    bairro                   VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    cidade                   VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text; Trim() on NULL throws -> keep non-null
    estado                   VARCHAR(2) COLLATE NOCASE DEFAULT '',  -- Access: Text; UF
    cep                      VARCHAR(10) COLLATE NOCASE DEFAULT '',  -- Access: Text
    fone                     VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    fax                      VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    website                  VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    email                    VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    versao                   VARCHAR(10) COLLATE NOCASE DEFAULT '',  -- Access: Text; must equal wc_versao (set in missing frmLogin) or frmAtualizacao runs
    usuariologin             INT DEFAULT 0,  -- Access: Long; last logged user; NULL would throw on assignment
    relatorio                INT DEFAULT 0,  -- Access: Long; checksum of controle.serial
    suporte                  VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text; support e-mail; NULL would throw
    chkcarrega               INT DEFAULT 0,  -- Access: Integer
    qtdcarrega               INT DEFAULT 5000,  -- Access: Long; rows shown in main grid when chkcarrega<>0
    pastawinseg              VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text; WinSeg folder
    pastasegflex             VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text; optional column (added by a later version)
    textoforma               VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text; title of payment block
    corpadraoimp             INT DEFAULT 0,  -- Access: Long; -> cores.codigo
    corpadraoemail           INT DEFAULT 0,  -- Access: Long; -> cores.codigo
    chkfranquiaauto          INT DEFAULT 0,  -- Access: Integer
    chkpremioliquido         INT DEFAULT 0,  -- Access: Integer
    chkfranquiare            INT DEFAULT 0,  -- Access: Integer
    chkpremioliquidore       INT DEFAULT 0,  -- Access: Integer
    chkfranquiapessoas       INT DEFAULT 0,  -- Access: Integer
    chkpremioliquidopessoas  INT DEFAULT 0,  -- Access: Integer
    chklogosege              INT DEFAULT 0,  -- Access: Integer
    chklogosegi              INT DEFAULT 0,  -- Access: Integer; guess
    chkgridemail             INT DEFAULT 0,  -- Access: Integer
    chkgridimp               INT DEFAULT 0,  -- Access: Integer; guess
    chkconfirmaemail         INT DEFAULT 0,  -- Access: Integer
    ecopia                   VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text; Trim(NULL) throws
    eanexo                   VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    esmtp                    VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    eusername                VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    epassword                VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    porta                    INT DEFAULT 25,  -- Access: Long; default 25 from frmPreferencias label
    ssl                      INT DEFAULT 0,  -- Access: Integer
    aumentofonte             INT DEFAULT 0,  -- Access: Integer; font bump 0..3 (opt7..opt10)
    usarlogo                 INT DEFAULT 0,  -- Access: Integer; 0 text header, 1 logo, 2 blank margins
    nomelogo                 VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    nomelogoe                VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    cabl1texto               VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    cabl2texto               VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    cabl3texto               VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    cabl1negrito             INT DEFAULT 0,  -- Access: Integer
    cabl2negrito             INT DEFAULT 0,  -- Access: Integer
    cabl3negrito             INT DEFAULT 0,  -- Access: Integer
    cabl1italico             INT DEFAULT 0,  -- Access: Integer
    cabl2italico             INT DEFAULT 0,  -- Access: Integer
    cabl3italico             INT DEFAULT 0,  -- Access: Integer
    cabl1fonte               INT DEFAULT 1,  -- Access: Integer
    cabl2fonte               INT DEFAULT 2,  -- Access: Integer
    cabl3fonte               INT DEFAULT 3,  -- Access: Integer
    medidacabecalho          INT DEFAULT 0,  -- Access: Integer
    medidarodape             INT DEFAULT 0,  -- Access: Integer
    prefixo                  VARCHAR(20) COLLATE NOCASE DEFAULT '',  -- Access: Text; quote-number prefix
    chkcoluna                INT DEFAULT 0,  -- Access: Integer
    recomendar               VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text; text, unlike orcamento.recomendar (int)
    frasesemjuros            VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    tolerancia               DOUBLE DEFAULT 0,  -- Access: Currency/Double
    senhalimpeza             VARCHAR(50) COLLATE NOCASE DEFAULT ''  -- Access: Text; cleanup password (criptSenha)
);

-- Licence / registration state; loaded into dsParametros (not in demo build).  Key: single row, no key
CREATE TABLE controle (
    registro                 VARCHAR(20) COLLATE NOCASE DEFAULT '',  -- Access: Text; registration number
    validade                 DATETIME,  -- Access: Date/Time; licence expiry
    serial                   VARCHAR(20) COLLATE NOCASE DEFAULT '',  -- Access: Text; 10 digits; checksum must equal parametros.relatorio
    serialregistrada         VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    datapregistro            DATETIME,  -- Access: Date/Time; date to register serial online
    datawebservice           DATETIME,  -- Access: Date/Time; next online licence check
    liberacao                VARCHAR(50) COLLATE NOCASE NULL,  -- Access: Text; release password
    bloqueio                 VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    conferencia              VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text; must be computed with missing Rotinas.criptSenha
    primeira                 VARCHAR(1) COLLATE NOCASE DEFAULT '1'  -- Access: Text; '1' = first run -> frmRegistro
);

-- Producers = application users (loaded as dsParametros 'usuarios').  Key: AutoNumber assumed (its insert is in missing frmProdutoresManutencao)
CREATE TABLE produtores (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber; = stUsuario.CODUSUARIO; orcamento.codprodutor
    descricao                VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text; user/producer name
    ordem                    INT DEFAULT 0,  -- Access: Long
    adm                      VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text; administrator; probably the source of stUsuario.TIPOUSUARIO (login code missing)
    senha                    VARCHAR(50) COLLATE NOCASE NULL,  -- Access: Text; login password (read by the start form)
    email                    VARCHAR(100) COLLATE NOCASE NULL,  -- Access: Text; must stay qualified: orcamento.email exists too
    copiaemail               VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text
    chkasse                  INT DEFAULT 0,  -- Access: Integer; NULL would throw
    falarcom                 VARCHAR(100) COLLATE NOCASE NULL,  -- Access: Text
    fones                    VARCHAR(100) COLLATE NOCASE NULL,  -- Access: Text
    nomeassi                 VARCHAR(100) COLLATE NOCASE NULL,  -- Access: Text
    logoi                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text; signature image (print)
    logoe                    VARCHAR(255) COLLATE NOCASE NULL  -- Access: Text; signature image (e-mail)
);

-- Insurance branches (lines of business).  Key: AutoNumber: insert omits codigo, then 'select top 1 codigo ... order by codigo desc' (frmRamosManutencao.vb:63,82)
CREATE TABLE ramos (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    poriof                   DOUBLE DEFAULT 0,  -- Access: Single/Double; IOF percentage
    auto                     VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text; S -> auto quote form
    pessoas                  VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    saude                    VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    cabecalho1               VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text; header for one item
    cabecalho2               VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text; header for several items
    padrao                   VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text; system row
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Insurers.  Key: AutoNumber (frmSeguradorasManutencao.vb:63 insert omits codigo; :74 top 1 codigo desc)
CREATE TABLE seguradoras (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(60) COLLATE NOCASE DEFAULT '',  -- Access: Text
    saude                    VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    situacao                 VARCHAR(1) COLLATE NOCASE DEFAULT 'A',  -- Access: Text
    padrao                   VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    metodo                   INT DEFAULT 2,  -- Access: Integer; interest method 1|2
    ordem                    INT DEFAULT 0,  -- Access: Long
    logoi                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text; print logo file name
    logoe                    VARCHAR(255) COLLATE NOCASE NULL  -- Access: Text; e-mail logo file name
);

-- Products (one per insurer x branch; health plans too).  Key: AutoNumber (inserted without codigo in frmRamosManutencao.vb:102, frmSeguradorasManutencao.vb:87)
CREATE TABLE produto (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(60) COLLATE NOCASE DEFAULT '',  -- Access: Text
    ramo                     INT DEFAULT 0,  -- Access: Long; -> ramos.codigo
    seguradora               INT DEFAULT 0,  -- Access: Long; -> seguradoras.codigo
    padrao                   VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    ordem                    INT DEFAULT 0,  -- Access: Long
    tipoparcela              VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text; default is a GUESS: auto-created rows get no value and Select Case on NULL throws
    valorca                  DOUBLE DEFAULT 0,  -- Access: Currency/Double; policy cost (custo de apolice)
    obs1                     VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text/Memo
    obs2                     VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text/Memo
    exibirnomeproduto        INT DEFAULT 0  -- Access: Integer; NULL would throw
);

-- Interest table per product x payment form (Assistente de Juros).  Key: AutoNumber (insert omits codigo, frmAssistente.vb:113; 'order by codigo')
CREATE TABLE prod_juros (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    seguradora               INT DEFAULT 0,  -- Access: Long
    ramo                     INT DEFAULT 0,  -- Access: Long
    produto                  INT DEFAULT 0,  -- Access: Long
    codformapag              INT DEFAULT 0,  -- Access: Long; -> formapag.codigo
    juros                    DOUBLE DEFAULT 0,  -- Access: Double
    juros2                   DOUBLE DEFAULT 0,  -- Access: Double
    existe                   VARCHAR(1) COLLATE NOCASE DEFAULT 'S'  -- Access: Text
);

-- Default deductible text per product x coverage.  Key: no key referenced (writer frmConfiguraProduto missing)
CREATE TABLE prod_franquia (
    produto                  INT DEFAULT 0,  -- Access: Long
    codcobertura             INT DEFAULT 0,  -- Access: Long
    seguradora               INT DEFAULT 0,  -- Access: Long
    descrfranquia            VARCHAR(255) COLLATE NOCASE NULL  -- Access: Text
);

-- Health-plan price table by age band.  Key: AutoNumber assumed (writer frmTabeladePreco missing)
CREATE TABLE tabsaude (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codproduto               INT DEFAULT 0,  -- Access: Long
    inicio                   INT DEFAULT 0,  -- Access: Integer; age band start
    final                    INT DEFAULT 0,  -- Access: Integer; age band end
    preco                    DOUBLE DEFAULT 0  -- Access: Currency/Double
);

-- Coverages per branch.  Key: AutoNumber (frmCoberturasManutencao.vb:39,53)
CREATE TABLE coberturas (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    ramo                     INT DEFAULT 0,  -- Access: Long
    descricao                VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    situacao                 VARCHAR(1) COLLATE NOCASE DEFAULT 'C',  -- Access: Text
    padrao                   VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text; must be TEXT (GetString) and non-null
    padraoexibe              VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Coverage default value per insurer.  Key: AutoNumber (frmDetalheCoberturasManutencao.vb:48,64)
CREATE TABLE detcobertura (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codcobertura             INT DEFAULT 0,  -- Access: Long
    codseguradora            INT DEFAULT 0,  -- Access: Long
    descr                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Clauses per branch.  Key: AutoNumber (frmClausulasManutencao.vb:33,47). Rows with codigo 1,6,12,14,16,21 are hard-coded in frmSeguradorasManutencao.vb
CREATE TABLE clausulas (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    ramo                     INT DEFAULT 0,  -- Access: Long
    descricao                VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    padraoexibe              VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Clause option texts per insurer (also presence markers for padraoexibe='D').  Key: AutoNumber (frmDetalheClausulasManutencao.vb:48,64)
CREATE TABLE detclausula (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codclausula              INT DEFAULT 0,  -- Access: Long
    codseguradora            INT DEFAULT 0,  -- Access: Long
    descr                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text; OPEN: GetString on those NULL rows would throw
    ordem                    INT NULL  -- Access: Long
);

-- Standard remarks.  Key: AutoNumber (frmObsManutencao.vb:74,90)
CREATE TABLE observacoes (
    codobs                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                TEXT COLLATE NOCASE DEFAULT '',  -- Access: Memo?; long free text (grid wrap toggle)
    ramoseg                  INT DEFAULT 0,  -- Access: Long; 0 = all branches
    padraoexibe              VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Remark x insurer applicability.  Key: no key referenced
CREATE TABLE detobservacoes (
    codobs                   INT DEFAULT 0,  -- Access: Long
    codseguradora            INT DEFAULT 0  -- Access: Long
);

-- Payment forms.  Key: AutoNumber (frmFormasManutencao.vb:35,46)
CREATE TABLE formapag (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    qtd                      INT DEFAULT 1,  -- Access: Byte; number of installments
    padraoexibe              VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    padrao                   VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    pessoas                  VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Bonus classes (auto).  Key: APP-ASSIGNED TEXT key: codigo = (select top 1 ordem ... desc)+1, min 22, stored as string (frmBonusManutencao.vb:47-69)
CREATE TABLE apoiobonus (
    codigo                   VARCHAR(5) PRIMARY KEY COLLATE NOCASE,  -- Access: Text
    descricao                VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Colour schemes for printed/e-mailed quotes.  Key: AutoNumber (insert omits codigo, frmCoresManutencao.vb:78)
CREATE TABLE cores (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    letratit                 VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',  -- Access: Text; colour names
    letrades                 VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',  -- Access: Text
    fundotit                 VARCHAR(30) COLLATE NOCASE DEFAULT 'White',  -- Access: Text
    fundodes                 VARCHAR(30) COLLATE NOCASE DEFAULT 'White',  -- Access: Text
    borda                    VARCHAR(30) COLLATE NOCASE DEFAULT 'Black',  -- Access: Text
    padrao                   VARCHAR(1) COLLATE NOCASE DEFAULT 'N'  -- Access: Text
);

-- Sales channels (generic frmBasicos table).  Key: AutoNumber (frmBasicosManutencao.vb:43 insert (descricao) only; :48 top 1 codigo desc; ordem=codigo)
CREATE TABLE canais (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(20) COLLATE NOCASE DEFAULT '',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Quote status (generic frmBasicos table).  Key: AutoNumber (frmBasicosManutencao.vb:43 insert (descricao) only; :48 top 1 codigo desc; ordem=codigo)
CREATE TABLE status (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(15) COLLATE NOCASE DEFAULT '',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Salutations (Sr., Sra. ...) (generic frmBasicos table).  Key: AutoNumber (frmBasicosManutencao.vb:43 insert (descricao) only; :48 top 1 codigo desc; ordem=codigo)
CREATE TABLE trato (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(10) COLLATE NOCASE DEFAULT '',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Fax notices (used by missing frmCentraldeImpressao) (generic frmBasicos table).  Key: AutoNumber (frmBasicosManutencao.vb:43 insert (descricao) only; :48 top 1 codigo desc; ordem=codigo)
CREATE TABLE avisos (
    codigo                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    descricao                VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    ordem                    INT DEFAULT 0  -- Access: Long
);

-- Help topic lookup.  Key: no key referenced
CREATE TABLE help (
    nomeformulario           VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text; form name, or form_table
    nomehtm                  VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    obs                      VARCHAR(255) COLLATE NOCASE NULL  -- Access: Text
);

-- Quote header.  Key: AutoNumber: insert omits codorc, then 'select top 1 codorc from orcamento order by codorc desc' in the same transaction (frmOrcamentoAuto.8.vb:103, Pessoas.8:117, RE.9:104, Saude.7:118, frmPrincipal.vb:1106)
CREATE TABLE orcamento (
    codorc                   INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    dataorc                  DATETIME,  -- Access: Date/Time
    codramo                  INT DEFAULT 0,  -- Access: Long
    codprodutor              INT DEFAULT 0,  -- Access: Long
    codcanal                 INT DEFAULT 0,  -- Access: Long
    codstatus                INT DEFAULT 0,  -- Access: Long
    pessoa                   VARCHAR(1) COLLATE NOCASE DEFAULT 'F',  -- Access: Text
    cliente                  VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text; must exist only in orcamento (unqualified in joins)
    responsavel              VARCHAR(100) COLLATE NOCASE DEFAULT '',  -- Access: Text
    depto                    VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    chktrato                 INT DEFAULT 0,  -- Access: Integer
    codtrato                 INT DEFAULT 0,  -- Access: Long; keep INTEGER affinity so '5' joins to 5
    fone                     VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    fax                      VARCHAR(50) COLLATE NOCASE DEFAULT '',  -- Access: Text
    email                    VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    obs                      VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    exibefranquia            INT DEFAULT 0,  -- Access: Integer
    exibepremios             INT DEFAULT 0,  -- Access: Integer
    vencimento               VARCHAR(10) COLLATE NOCASE DEFAULT '',  -- Access: Text; date stored AS TEXT
    seguronovo               INT DEFAULT 0,  -- Access: Integer
    obsfinal                 TEXT COLLATE NOCASE DEFAULT '',  -- Access: Memo
    tipocobertura            INT DEFAULT 1,  -- Access: Integer
    recomendar               INT DEFAULT 0,  -- Access: Integer
    corimp                   INT DEFAULT 0,  -- Access: Long; -> cores.codigo
    coremail                 INT DEFAULT 0,  -- Access: Long; NULL would throw -> DEFAULT 0 required
    txtinicioemail           TEXT COLLATE NOCASE NULL  -- Access: Memo?
);

-- Quote items (vehicles / insured persons / insured objects).  Key: AutoNumber: 'select top 1 chave from orcitens order by chave desc' after each insert (frmOrcamentoAuto.8.vb:196 etc.)
CREATE TABLE orcitens (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    item                     VARCHAR(5) COLLATE NOCASE DEFAULT '',  -- Access: Text
    descr                    VARCHAR(255) COLLATE NOCASE DEFAULT '',  -- Access: Text
    anofab                   VARCHAR(4) COLLATE NOCASE DEFAULT '',  -- Access: Text
    anomod                   VARCHAR(4) COLLATE NOCASE DEFAULT '',  -- Access: Text
    chkzero                  INT DEFAULT 0,  -- Access: Integer
    codcomb                  INT DEFAULT 0,  -- Access: Long
    portas                   VARCHAR(2) COLLATE NOCASE DEFAULT '',  -- Access: Text
    vlfipe                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    placa                    VARCHAR(10) COLLATE NOCASE DEFAULT '',  -- Access: Text
    codbonus                 VARCHAR(5) COLLATE NOCASE DEFAULT '',  -- Access: Text
    franq1                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    franq2                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    franq3                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    franq4                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    franq5                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    franq6                   DOUBLE DEFAULT 0,  -- Access: Currency/Double
    pl1                      DOUBLE DEFAULT 0,  -- Access: Currency/Double
    pl2                      DOUBLE DEFAULT 0,  -- Access: Currency/Double
    pl3                      DOUBLE DEFAULT 0,  -- Access: Currency/Double
    pl4                      DOUBLE DEFAULT 0,  -- Access: Currency/Double
    pl5                      DOUBLE DEFAULT 0,  -- Access: Currency/Double
    pl6                      DOUBLE DEFAULT 0,  -- Access: Currency/Double
    nascimento               VARCHAR(10) COLLATE NOCASE DEFAULT '',  -- Access: Text; date stored AS TEXT
    idade                    INT DEFAULT 0  -- Access: Integer
);

-- Coverage values per quote/product column.  Key: AutoNumber assumed ('order by chave', frmPrincipal.vb:1022-1034)
CREATE TABLE orccoberturas (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    codproduto               INT DEFAULT 0,  -- Access: Long
    codcobertura             INT DEFAULT 0,  -- Access: Long
    descr                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text
    seq                      INT DEFAULT 0  -- Access: Integer
);

-- Deductible values per quote/product column (RE/pessoas/saude).  Key: AutoNumber assumed ('order by chave', frmPrincipal.vb:1022-1034)
CREATE TABLE orcfranqre (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    codproduto               INT DEFAULT 0,  -- Access: Long
    codcobertura             INT DEFAULT 0,  -- Access: Long
    descr                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text
    seq                      INT DEFAULT 0  -- Access: Integer
);

-- Clause values per quote/product column.  Key: AutoNumber assumed ('order by chave', frmPrincipal.vb:1022-1034)
CREATE TABLE orcclausulas (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    codproduto               INT DEFAULT 0,  -- Access: Long
    codclausula              INT DEFAULT 0,  -- Access: Long
    descr                    VARCHAR(255) COLLATE NOCASE NULL,  -- Access: Text
    seq                      INT DEFAULT 0  -- Access: Integer
);

-- Per-item coverage text (tipocobertura=2).  Key: AutoNumber assumed ('order by chave', dsCorretoraCentral.Designer.vb:289)
CREATE TABLE coberturasitem (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    coditem                  INT DEFAULT 0,  -- Access: Long
    cobertura                TEXT COLLATE NOCASE DEFAULT ''  -- Access: Memo; > 255 chars -> Memo
);

-- Installment values per quote/product/payment form.  Key: AutoNumber assumed ('order by orcpagto.chave')
CREATE TABLE orcpagto (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    codproduto               INT DEFAULT 0,  -- Access: Long
    codformapag              INT DEFAULT 0,  -- Access: Long; dual meaning
    valor                    DOUBLE DEFAULT 0,  -- Access: Currency/Double
    valordemais              DOUBLE DEFAULT 0,  -- Access: Currency/Double
    tipoparcela              VARCHAR(1) COLLATE NOCASE DEFAULT 'N',  -- Access: Text
    seq                      INT DEFAULT 0,  -- Access: Integer
    obsfranquia              VARCHAR(255) COLLATE NOCASE NULL  -- Access: Text; only auto inserts it
);

-- Remarks selected in a quote.  Key: AutoNumber assumed ('order by chave', frmPrincipal.vb:1046)
CREATE TABLE orcobs (
    chave                    INTEGER PRIMARY KEY AUTOINCREMENT,  -- Access: AutoNumber
    codorc                   INT DEFAULT 0,  -- Access: Long
    codobs                   INT DEFAULT 0  -- Access: Long
);

-- Per-item remark.  Key: no key referenced
CREATE TABLE obsitem (
    coditem                  INT DEFAULT 0,  -- Access: Long
    codorc                   INT DEFAULT 0,  -- Access: Long
    obs                      TEXT COLLATE NOCASE DEFAULT ''  -- Access: Text/Memo; must NOT be named in orcitens
);

-- Premium calculation inputs per quote column.  Key: no key referenced
CREATE TABLE premios (
    codorc                   INT DEFAULT 0,  -- Access: Long
    seq                      INT DEFAULT 0,  -- Access: Integer
    tipo                     INT DEFAULT 1,  -- Access: Integer
    pl                       DOUBLE DEFAULT 0,  -- Access: Currency/Double
    ca                       DOUBLE DEFAULT 0  -- Access: Currency/Double
);

-- Quote history log.  Key: no key referenced (reader frmHistorico missing)
CREATE TABLE historicoarq (
    codorc                   INT DEFAULT 0,  -- Access: Long
    data                     DATETIME,  -- Access: Date/Time
    hora                     VARCHAR(8) COLLATE NOCASE DEFAULT '',  -- Access: Text
    tipo                     INT DEFAULT 0,  -- Access: Integer
    destinatario             VARCHAR(50) COLLATE NOCASE NULL,  -- Access: Text
    copia                    VARCHAR(50) COLLATE NOCASE NULL  -- Access: Text
);

CREATE INDEX ix_orcamento_cliente   ON orcamento(cliente);
CREATE INDEX ix_orcamento_produtor  ON orcamento(codprodutor);
CREATE INDEX ix_orcitens_codorc     ON orcitens(codorc);
CREATE INDEX ix_orccoberturas_codorc ON orccoberturas(codorc);
CREATE INDEX ix_orcfranqre_codorc   ON orcfranqre(codorc);
CREATE INDEX ix_orcclausulas_codorc ON orcclausulas(codorc);
CREATE INDEX ix_orcpagto_codorc     ON orcpagto(codorc);
CREATE INDEX ix_orcobs_codorc       ON orcobs(codorc);
CREATE INDEX ix_obsitem_coditem     ON obsitem(coditem);
CREATE INDEX ix_coberturasitem_item ON coberturasitem(coditem);
CREATE INDEX ix_premios_codorc      ON premios(codorc);
CREATE INDEX ix_historicoarq_codorc ON historicoarq(codorc);
CREATE INDEX ix_produto_ramo        ON produto(ramo, seguradora);
CREATE INDEX ix_prod_juros_produto  ON prod_juros(produto);
CREATE INDEX ix_prod_franquia_prod  ON prod_franquia(produto, codcobertura);
CREATE INDEX ix_tabsaude_produto    ON tabsaude(codproduto);
CREATE INDEX ix_detcobertura_cs     ON detcobertura(codcobertura, codseguradora);
CREATE INDEX ix_detclausula_cs      ON detclausula(codclausula, codseguradora);
CREATE INDEX ix_detobservacoes_cs   ON detobservacoes(codobs, codseguradora);

-- =====================================================================================
-- First-install rows: what start-up and the first screens read. No licence: controle is in its
-- first-install state (primeira = '1', nothing registered) and no value is chosen to pass a
-- licence check.
-- =====================================================================================

-- One row (start-up reads Rows(0)). Broker name empty: "Novo Orçamento" asks for Preferences.
-- versao: the program version of this database. E-mail goes to an SMTP server on this machine.
INSERT INTO parametros (nome, email, versao, usuariologin, relatorio, suporte, chkcarrega, qtdcarrega,
    textoforma, corpadraoimp, corpadraoemail, esmtp, eusername, epassword, porta, ssl, frasesemjuros)
VALUES ('', 'corretora@localhost', '3.0', 1, 0, '', 0, 5000,
    'Formas de Pagamento', 1, 1, '127.0.0.1', 'corretora', 'corretora', 2525, 0, 'N');

-- One row, first-install state (start-up reads Rows(0); dates are read with GetDateTime).
INSERT INTO controle (registro, validade, serial, serialregistrada, datapregistro, datawebservice,
    liberacao, bloqueio, conferencia, primeira)
VALUES ('', '2000-01-01 00:00:00', '', 'N', '2000-01-01 00:00:00', '2000-01-01 00:00:00',
    '', 'N', '', '1');

-- The administrator (producers are the program's users).
INSERT INTO produtores (codigo, descricao, ordem, adm, senha, email, copiaemail, chkasse)
VALUES (1, 'ADMINISTRADOR', 1, 'S', '', 'administrador@localhost', '', 0);

-- Branches, one of each kind: auto = 'S' -> auto; pessoas = 'N' -> RE; saude = 'N' -> pessoas;
-- else saude.
INSERT INTO ramos (codigo, descricao, poriof, auto, pessoas, saude, cabecalho1, cabecalho2, padrao, ordem) VALUES
    (1, 'AUTOMÓVEL', 7.38, 'S', 'N', 'N', 'Veículo', 'Veículos', 'S', 1),
    (2, 'RESIDENCIAL', 7.38, 'N', 'N', 'N', 'Local de Risco', 'Locais de Risco', 'S', 2),
    (3, 'EMPRESARIAL', 7.38, 'N', 'N', 'N', 'Local de Risco', 'Locais de Risco', 'S', 3),
    (4, 'VIDA', 0.38, 'N', 'S', 'N', 'Segurado', 'Segurados', 'S', 4),
    (5, 'SAÚDE', 2.38, 'N', 'S', 'S', 'Beneficiário', 'Beneficiários', 'S', 5);

INSERT INTO canais (codigo, descricao, ordem) VALUES
    (1, 'TELEFONE', 1), (2, 'E-MAIL', 2), (3, 'INDICAÇÃO', 3), (4, 'BALCÃO', 4);

INSERT INTO status (codigo, descricao, ordem) VALUES
    (1, 'EM ANDAMENTO', 1), (2, 'FECHADO', 2), (3, 'NÃO FECHADO', 3);

INSERT INTO trato (codigo, descricao, ordem) VALUES
    (1, 'Sr.', 1), (2, 'Sra.', 2), (3, 'Srta.', 3), (4, 'Dr.', 4), (5, 'Dra.', 5);

INSERT INTO avisos (codigo, descricao, ordem) VALUES
    (1, 'URGENTE', 1), (2, 'PARA CONHECIMENTO', 2), (3, 'FAVOR RETORNAR A LIGAÇÃO', 3);

-- Colour schemes (Color.FromName names); codigo 1 is parametros.corpadraoimp/corpadraoemail.
INSERT INTO cores (codigo, descricao, letratit, letrades, fundotit, fundodes, borda, padrao) VALUES
    (1, 'AZUL', 'White', 'Black', 'Navy', 'White', 'Navy', 'S'),
    (2, 'CINZA', 'Black', 'Black', 'Silver', 'White', 'Gray', 'N'),
    (3, 'VERDE', 'White', 'Black', 'DarkGreen', 'Honeydew', 'DarkGreen', 'N');

-- Bonus classes 0 to 10 (codes from 22 on are the broker's own, frmBonusManutencao).
INSERT INTO apoiobonus (codigo, descricao, ordem) VALUES
    ('0', 'CLASSE 0 - SEM BÔNUS', 0), ('1', 'CLASSE 1', 1), ('2', 'CLASSE 2', 2), ('3', 'CLASSE 3', 3),
    ('4', 'CLASSE 4', 4), ('5', 'CLASSE 5', 5), ('6', 'CLASSE 6', 6), ('7', 'CLASSE 7', 7),
    ('8', 'CLASSE 8', 8), ('9', 'CLASSE 9', 9), ('10', 'CLASSE 10', 10);

-- Help topics: the page of the help site that each form's help opens (frmHelp).
INSERT INTO help (nomeformulario, nomehtm, obs) VALUES
    ('frmPrincipal', 'principal', 'Manual do Usuário');

COMMIT;
