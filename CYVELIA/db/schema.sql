-- CYVELIA database (MariaDB/MySQL): the tables and columns the program's SQL reads and writes.
-- Column order matters where the code reads `select *` by position (Credito: positions 0 to 27).
-- The server runs with a non-strict sql_mode, as the program's SQL expects.

CREATE TABLE tbl_usuarios (
  id INT AUTO_INCREMENT PRIMARY KEY,
  email VARCHAR(150) NOT NULL,
  code VARCHAR(100) NOT NULL,
  nome VARCHAR(100) NOT NULL DEFAULT '',
  nivel INT NOT NULL,
  rca VARCHAR(20) NOT NULL DEFAULT '',
  supervisor VARCHAR(20) NOT NULL DEFAULT '',
  CodGGV VARCHAR(20),
  status INT NOT NULL DEFAULT 1,
  Departamento VARCHAR(20),
  VersaoSistema VARCHAR(20),
  UltimoAcesso DATETIME,
  Celular VARCHAR(30)
);

CREATE TABLE versaosistema (
  Sistema VARCHAR(50) NOT NULL,
  Versao VARCHAR(20) NOT NULL,
  Link VARCHAR(255) NOT NULL
);

CREATE TABLE Monitoramento (
  idUsuario INT,
  Computador VARCHAR(100),
  TelasAbertas VARCHAR(255),
  DtNow DATETIME
);

CREATE TABLE Notificacoes (
  Rca INT,
  Supervisor INT,
  Titulo VARCHAR(255),
  Descricao TEXT,
  DtNow DATETIME
);

CREATE TABLE Entidades (
  id INT AUTO_INCREMENT PRIMARY KEY,
  CodEnt INT NOT NULL UNIQUE,
  RazaoSocial VARCHAR(150),
  Fantasia VARCHAR(150),
  CNPJ VARCHAR(20),
  CNPJMatriz VARCHAR(20),
  Inscricao VARCHAR(30),
  Cidade VARCHAR(100),
  UF VARCHAR(2),
  Ramo VARCHAR(50),
  DtNow DATETIME,
  Banco VARCHAR(100),
  Agencia VARCHAR(20),
  Conta VARCHAR(30),
  Ativo CHAR(1),
  LimiteAtual DECIMAL(15,2),
  LimiteDisp DECIMAL(15,2),
  LimiteUtilizado DECIMAL(15,2),
  CodPLPag INT,
  Prazo VARCHAR(50),
  CodCob VARCHAR(20),
  Bloqueio CHAR(1),
  ValorVencidoMaior3Dias DECIMAL(15,2),
  ValorVencidoMaior1Dia DECIMAL(15,2),
  EmailVerbaDig VARCHAR(150),
  EmailEnviado CHAR(1),
  EmailConfirmado CHAR(1) NOT NULL DEFAULT 'N'
);

CREATE TABLE tbl_bancos (
  id INT AUTO_INCREMENT PRIMARY KEY,
  numero VARCHAR(10) NOT NULL,
  nomeBanco VARCHAR(100) NOT NULL
);

CREATE TABLE Industrias (
  id INT AUTO_INCREMENT PRIMARY KEY,
  CodIndustria INT NOT NULL,
  NomeIndustria VARCHAR(100) NOT NULL
);

CREATE TABLE Credito (
  id INT AUTO_INCREMENT PRIMARY KEY,
  TipoSolicitacao VARCHAR(100) NOT NULL DEFAULT '',
  Cod_Cli INT,
  Razao VARCHAR(150),
  Supervisor INT,
  Rca INT,
  Cnpj VARCHAR(20),
  CnpjMatriz VARCHAR(20),
  LimiteAtual DECIMAL(15,2),
  LimiteSolicitado DECIMAL(15,2),
  LimiteUtilizado DECIMAL(15,2),
  LimiteDisp DECIMAL(15,2),
  PrazoAtual VARCHAR(50) NOT NULL DEFAULT '',
  PrazoSolicitado VARCHAR(50) NOT NULL DEFAULT '',
  CobrancaAtual VARCHAR(50) NOT NULL DEFAULT '',
  CobrancaSolicitada VARCHAR(50) NOT NULL DEFAULT '',
  DtSolicitacao DATETIME,
  DtAcaoSupervisor DATETIME,
  DtAcaoFinanceiro DATETIME,
  Obs1 VARCHAR(1000) NOT NULL DEFAULT '',
  Obs2 VARCHAR(1000) NOT NULL DEFAULT '',
  Situacao INT NOT NULL DEFAULT 0,
  MotivoReprovado VARCHAR(255) NOT NULL DEFAULT '',
  LiberacaoGerFin CHAR(1) NOT NULL DEFAULT 'N',
  anexo1 VARCHAR(255) NOT NULL DEFAULT '',
  anexo2 VARCHAR(255) NOT NULL DEFAULT '',
  anexo3 VARCHAR(255) NOT NULL DEFAULT '',
  Dispositivo VARCHAR(50) NOT NULL DEFAULT ''
);

CREATE TABLE logsCredito (
  idSolicitacao INT,
  Rca INT,
  Supervisor INT,
  cod_cli INT,
  Solicitacao VARCHAR(100),
  mensagem VARCHAR(255),
  Dispositivo VARCHAR(50),
  DtNow DATETIME
);

CREATE TABLE tbl_pedverbas (
  id INT AUTO_INCREMENT PRIMARY KEY,
  supervisor INT,
  rca INT,
  tp_verba VARCHAR(30),
  responsavel VARCHAR(20),
  cod_cli INT,
  razao VARCHAR(150),
  cnpj VARCHAR(20),
  inscricao VARCHAR(30),
  banco VARCHAR(100),
  agencia VARCHAR(20),
  conta VARCHAR(30),
  data DATETIME,
  periodo VARCHAR(30),
  periodoini DATE,
  periodofim DATE,
  vl_verba DECIMAL(15,2),
  procent VARCHAR(20),
  vl_total_vb DECIMAL(15,2),
  valorvendareal DECIMAL(15,2),
  negociacao VARCHAR(100),
  codforn INT,
  neg_realizada VARCHAR(255),
  n_pdido VARCHAR(100),
  prod_envolv VARCHAR(255),
  NomeRep VARCHAR(100),
  RGRep VARCHAR(20),
  CPFRep VARCHAR(20),
  status INT NOT NULL DEFAULT 0,
  motivo VARCHAR(255),
  dtAcaoSupervisor DATETIME,
  dtAcaoInternos DATETIME,
  dtAcaoSistema DATETIME,
  dtAcaoGerente DATETIME,
  dtPgto DATETIME,
  comprovante VARCHAR(255),
  arquivo CHAR(1) NOT NULL DEFAULT '',
  Email INT NOT NULL DEFAULT 0
);

CREATE TABLE logs (
  id INT AUTO_INCREMENT PRIMARY KEY,
  hora DATETIME,
  ip VARCHAR(50),
  mensagem VARCHAR(255),
  IdVerba VARCHAR(20),
  supervisor VARCHAR(20),
  rca VARCHAR(20),
  cod_cli VARCHAR(20),
  vl_total_vb VARCHAR(20)
);

CREATE TABLE Comprovantes (
  id INT AUTO_INCREMENT PRIMARY KEY,
  RazaoSocial VARCHAR(150),
  valor DECIMAL(15,2),
  Arquivo VARCHAR(255),
  dtNow DATETIME,
  IdVerba INT NOT NULL DEFAULT 0,
  CodEnt INT NOT NULL DEFAULT 0
);
