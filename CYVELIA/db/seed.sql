-- CYVELIA seed data for a first run and the tests. Keys match the ERP stand-in's seed.
-- Dates are relative to the day it is loaded: "last month" is the calendar month before CURDATE().
-- "Today" is 08:00, or the load time when it is earlier, so no record lies in the future.

SET @ini = DATE_SUB(DATE_FORMAT(CURDATE(), '%Y-%m-01'), INTERVAL 1 MONTH);
SET @fim = LAST_DAY(@ini);
SET @periodo = CONCAT(DATE_FORMAT(@ini, '%d/%m/%Y'), ' até ', DATE_FORMAT(@fim, '%d/%m/%Y'));
SET @hoje = LEAST(CURDATE() + INTERVAL 8 HOUR, NOW());
SET @mespassado = @ini + INTERVAL 9 DAY + INTERVAL 10 HOUR;
SET @pendente = '2021-05-01 00:00';

INSERT INTO versaosistema (Sistema, Versao, Link) VALUES
('CYVELIA', '2.01-05', 'http://downloads.empresa.example:8088/CYVELIA.Versao.2.01.05.exe');

INSERT INTO tbl_usuarios (id, email, code, nome, nivel, rca, supervisor, status, Departamento) VALUES
(1,  'interno@empresaa.example',      'senha1',  'USUARIO INTERNO',     1, '',    '',   1, NULL),
(2,  'gerente@empresaa.example',      'senha2',  'GERENTE',             2, '',    '',   1, NULL),
(3,  'supervisor@empresaa.example',   'senha3',  'SUPERVISOR DEZ',      3, '',    '10', 1, NULL),
(4,  'credito1@empresaa.example',     'senha4',  'ANALISTA CREDITO',    4, '',    '',   1, NULL),
(5,  'rca@empresaa.example',          'senha5',  'REPRESENTANTE 101',   5, '101', '10', 1, NULL),
(6,  'comprovantes@empresaa.example', 'senha6',  'COMPROVANTES',        6, '',    '',   1, NULL),
(7,  'financeiro@empresaa.example',   'senha7',  'FINANCEIRO COMPRAS',  4, '',    '',   1, 'COMPRAS'),
(8,  'supervisor2@empresaa.example',  'senha8',  'SUPERVISOR VINTE',    3, '',    '20', 1, NULL),
(9,  'rca2@empresaa.example',         'senha9',  'REPRESENTANTE 102',   5, '102', '10', 1, NULL),
(10, 'rca3@empresaa.example',         'senha10', 'REPRESENTANTE 201',   5, '201', '20', 1, NULL);

INSERT INTO tbl_bancos (numero, nomeBanco) VALUES
('001', 'BANCO DO BRASIL'), ('341', 'ITAU'), ('237', 'BRADESCO');

INSERT INTO Industrias (CodIndustria, NomeIndustria) VALUES
(501, 'INDUSTRIA ALFA'), (502, 'INDUSTRIA BETA');

INSERT INTO Entidades (CodEnt, RazaoSocial, Fantasia, CNPJ, CNPJMatriz, Inscricao, Cidade, UF, Ramo, DtNow,
  Banco, Agencia, Conta, Ativo, LimiteAtual, LimiteDisp, LimiteUtilizado, CodPLPag, Prazo, CodCob, Bloqueio,
  ValorVencidoMaior3Dias, ValorVencidoMaior1Dia, EmailVerbaDig, EmailEnviado, EmailConfirmado) VALUES
(1001, 'MERCADO PRIMEIRO LTDA', 'MERCADO PRIMEIRO', '11111111000191', '11111111000191', '111111111111', 'SAO PAULO', 'SP', '', NOW(),
  '001', '1234-5', '10001-1', 'S', 10000.00, 7500.00, 2500.00, 1, '28', 'BK', 'N', 0.00, 0.00, 'compras@mercadoprimeiro.example', 'S', 'S'),
(1002, 'SUPERMERCADO SEGUNDO LTDA', 'SUPER SEGUNDO', '22222222000192', '22222222000192', '222222222222', 'CAMPINAS', 'SP', '', NOW(),
  '341', '0456', '20002-2', 'S', 5000.00, 1000.00, 4000.00, 2, '21', 'BK', 'N', 0.00, 150.00, 'financeiro@supersegundo.example', 'S', 'N'),
(1003, 'EMPORIO TERCEIRO ME', 'EMPORIO TERCEIRO', '33333333000193', '33333333000193', '333333333333', 'SANTOS', 'SP', '', NOW(),
  '237', '0789-1', '30003-3', 'S', 2000.00, 0.00, 2000.00, 1, '14', 'CART', 'S', 800.00, 800.00, NULL, NULL, 'N');

-- Credit requests (Situacao: 0 pending supervisor, 1 approved by supervisor, 2 rejected by supervisor,
-- 3 approved by finance, 4 rejected by finance, 5 partly approved).
INSERT INTO Credito (id, TipoSolicitacao, Cod_Cli, Razao, Supervisor, Rca, Cnpj, CnpjMatriz,
  LimiteAtual, LimiteSolicitado, LimiteUtilizado, LimiteDisp, PrazoAtual, PrazoSolicitado, CobrancaAtual, CobrancaSolicitada,
  DtSolicitacao, DtAcaoSupervisor, DtAcaoFinanceiro, Obs1, Obs2, Situacao, MotivoReprovado) VALUES
(1, 'LIMITE', 1001, 'MERCADO PRIMEIRO LTDA', 10, 101, '11111111000191', '11111111000191',
  10000.00, 15000.00, 2500.00, 7500.00, '28', '28', 'BK', 'BK', @hoje, @pendente, @pendente, 'CLIENTE EM CRESCIMENTO', '', 0, ''),
(2, 'LIMITE;PRAZO', 1002, 'SUPERMERCADO SEGUNDO LTDA', 10, 101, '22222222000192', '22222222000192',
  5000.00, 8000.00, 4000.00, 1000.00, '21', '28', 'BK', 'BK', @hoje, @hoje + INTERVAL 1 HOUR, @pendente, 'AUMENTO DE COMPRAS', '', 1, ''),
(3, 'DESBLOQUEIO', 1001, 'MERCADO PRIMEIRO LTDA', 10, 101, '11111111000191', '11111111000191',
  10000.00, 10000.00, 2500.00, 7500.00, '28', '28', 'BK', 'BK', @hoje, @hoje + INTERVAL 2 HOUR, @pendente, 'PEDIDO URGENTE', '', 2, 'CLIENTE COM TITULOS EM ABERTO'),
(4, 'COBRANÇA', 1002, 'SUPERMERCADO SEGUNDO LTDA', 10, 101, '22222222000192', '22222222000192',
  5000.00, 5000.00, 4000.00, 1000.00, '21', '21', 'BK', 'CART', @mespassado, @mespassado + INTERVAL 1 DAY, @mespassado + INTERVAL 2 DAY, 'TROCA DE COBRANCA', 'APROVADO', 3, ''),
(5, 'LIMITE', 1002, 'SUPERMERCADO SEGUNDO LTDA', 10, 101, '22222222000192', '22222222000192',
  5000.00, 20000.00, 4000.00, 1000.00, '21', '21', 'BK', 'BK', @mespassado, @mespassado + INTERVAL 1 DAY, @mespassado + INTERVAL 2 DAY, 'LIMITE ALTO', '', 4, 'LIMITE INCOMPATIVEL'),
(6, 'LIMITE', 1001, 'MERCADO PRIMEIRO LTDA', 10, 101, '11111111000191', '11111111000191',
  10000.00, 20000.00, 2500.00, 7500.00, '28', '28', 'BK', 'BK', @mespassado, @mespassado + INTERVAL 1 DAY, @mespassado + INTERVAL 2 DAY, 'NOVA LOJA', 'APROVADO 15000', 5, '');

INSERT INTO logsCredito (idSolicitacao, Rca, Supervisor, cod_cli, Solicitacao, mensagem, Dispositivo, DtNow) VALUES
(1, 101, 10, 1001, 'LIMITE', 'RCA -  Cadastrou Solicitação', 'Desktop', @hoje),
(2, 101, 10, 1002, 'LIMITE;PRAZO', 'RCA -  Cadastrou Solicitação', 'Desktop', @hoje),
(2, 101, 10, 1002, 'LIMITE;PRAZO', 'Supervisor Aprovou Solicitação', 'Desktop', @hoje + INTERVAL 1 HOUR),
(3, 101, 10, 1001, 'DESBLOQUEIO', 'RCA -  Cadastrou Solicitação', 'Desktop', @hoje),
(3, 101, 10, 1001, 'DESBLOQUEIO', 'Supervisor Reprovou Solicitação', 'Desktop', @hoje + INTERVAL 2 HOUR),
(4, 101, 10, 1002, 'COBRANÇA', 'RCA -  Cadastrou Solicitação', 'Desktop', @mespassado),
(4, 101, 10, 1002, 'COBRANÇA', 'Financeiro Aprovou Solicitação', 'Desktop', @mespassado + INTERVAL 2 DAY),
(5, 101, 10, 1002, 'LIMITE', 'Financeiro Reprovou Solicitação', 'Desktop', @mespassado + INTERVAL 2 DAY),
(6, 101, 10, 1001, 'LIMITE', 'Financeiro Aprovou Parcialmente', 'Desktop', @mespassado + INTERVAL 2 DAY);

-- Verba requests (status: 0 pending supervisor, 1 approved by supervisor, 2 rejected by supervisor,
-- 3 approved, 4 rejected internally). Periods are last month; valorvendareal comes from the ERP sync.
INSERT INTO tbl_pedverbas (id, supervisor, rca, tp_verba, responsavel, cod_cli, razao, cnpj, inscricao, banco, agencia, conta,
  data, periodo, periodoini, periodofim, vl_verba, procent, vl_total_vb, valorvendareal, negociacao, codforn,
  neg_realizada, n_pdido, prod_envolv, NomeRep, RGRep, CPFRep, status, motivo,
  dtAcaoSupervisor, dtAcaoInternos, dtPgto, comprovante) VALUES
(1, 10, 101, 'TRADE MKT', 'COMPRAS', 1001, 'MERCADO PRIMEIRO LTDA', '11111111000191', '111111111111', 'BANCO DO BRASIL', '1234-5', '10001-1',
  @hoje, @periodo, @ini, @fim, 1000.00, '5', 50.00, 0, 'INDUSTRIA ALFA', 501,
  'PONTA DE GONDOLA', '5001', 'LINHA ALFA', 'JOSE DA SILVA', '111111111', '11111111111', 0, NULL, NULL, NULL, NULL, NULL),
(2, 10, 102, 'COMPRAS', 'COMPRAS', 1002, 'SUPERMERCADO SEGUNDO LTDA', '22222222000192', '222222222222', 'ITAU', '0456', '20002-2',
  @hoje, @periodo, @ini, @fim, 5000.00, '4', 200.00, 0, 'INDUSTRIA BETA', 502,
  'ENCARTE', '5002', 'LINHA BETA', 'MARIA SOUZA', '222222222', '22222222222', 1, NULL, @hoje + INTERVAL 1 HOUR, NULL, NULL, NULL),
(3, 10, 101, 'GGV', 'GGV', 1001, 'MERCADO PRIMEIRO LTDA', '11111111000191', '111111111111', 'BANCO DO BRASIL', '1234-5', '10001-1',
  @hoje, @periodo, @ini, @fim, 1000.00, '3', 30.00, 0, 'INDUSTRIA ALFA', 501,
  'AUMENTO DE MIX', '5003', 'LINHA ALFA', 'JOSE DA SILVA', '111111111', '11111111111', 1, NULL, @hoje + INTERVAL 1 HOUR, NULL, NULL, NULL),
(4, 10, 102, 'GERENCIAL', 'COMPRAS', 1002, 'SUPERMERCADO SEGUNDO LTDA', '22222222000192', '222222222222', 'ITAU', '0456', '20002-2',
  @hoje, @periodo, @ini, @fim, 3000.00, '2', 60.00, 0, 'INDUSTRIA BETA', 502,
  'ANIVERSARIO DA LOJA', '5004', 'LINHA BETA', 'MARIA SOUZA', '222222222', '22222222222', 2, 'SEM META DEFINIDA', @hoje + INTERVAL 2 HOUR, NULL, NULL, NULL),
(5, 10, 101, 'TRADE MKT', 'COMPRAS', 1001, 'MERCADO PRIMEIRO LTDA', '11111111000191', '111111111111', 'BANCO DO BRASIL', '1234-5', '10001-1',
  @mespassado, @periodo, @ini, @fim, 2000.00, '4', 80.00, 0, 'INDUSTRIA BETA', 502,
  'PONTA DE GONDOLA', '5005', 'LINHA BETA', 'JOSE DA SILVA', '111111111', '11111111111', 3, NULL, @mespassado + INTERVAL 1 HOUR, @mespassado + INTERVAL 1 DAY, NULL, NULL),
(6, 10, 102, 'FIDELIDADE', 'PROCTER', 1002, 'SUPERMERCADO SEGUNDO LTDA', '22222222000192', '222222222222', 'ITAU', '0456', '20002-2',
  @mespassado, @periodo, @ini, @fim, 4000.00, '2', 80.00, 0, 'INDUSTRIA ALFA', 501,
  'CLUBE DE PONTOS', '5006', 'LINHA ALFA', 'MARIA SOUZA', '222222222', '22222222222', 4, 'VALOR ACIMA DO ACORDADO', @mespassado + INTERVAL 1 HOUR, @mespassado + INTERVAL 1 DAY, NULL, NULL),
(7, 10, 101, 'TRADE MKT', 'COMPRAS', 1001, 'MERCADO PRIMEIRO LTDA', '11111111000191', '111111111111', 'BANCO DO BRASIL', '1234-5', '10001-1',
  @mespassado, @periodo, @ini, @fim, 1000.00, '5', 50.00, 0, 'INDUSTRIA ALFA', 501,
  'PONTA DE GONDOLA', '5007', 'LINHA ALFA', 'JOSE DA SILVA', '111111111', '11111111111', 3, NULL, @mespassado + INTERVAL 1 HOUR, @mespassado + INTERVAL 1 DAY,
  @mespassado + INTERVAL 5 DAY, 'http://verbas.empresa.example/comprovantes/comprovante_verba7.pdf');

INSERT INTO logs (hora, ip, mensagem, IdVerba, supervisor, rca, cod_cli, vl_total_vb) VALUES
(@hoje + INTERVAL 1 HOUR, '127.0.0.1', 'Verba Aprovada: 2 - usuário: SUPERVISOR DEZ ', '2', '10', '102', '1002', '200,00'),
(@hoje + INTERVAL 1 HOUR, '127.0.0.1', 'Verba Aprovada: 3 - usuário: SUPERVISOR DEZ ', '3', '10', '101', '1001', '30,00'),
(@hoje + INTERVAL 2 HOUR, '127.0.0.1', 'Verba Reprovada: 4 - usuário: SUPERVISOR DEZ ', '4', '10', '102', '1002', '60,00'),
(@mespassado + INTERVAL 1 DAY, '127.0.0.1', 'Verba Aprovada Internos: 5 - usuário: USUARIO INTERNO ', '5', '10', '101', '1001', '80,00'),
(@mespassado + INTERVAL 1 DAY, '127.0.0.1', 'Verba Reprovada: 6 - usuário: USUARIO INTERNO ', '6', '10', '102', '1002', '80,00'),
(@mespassado + INTERVAL 1 DAY, '127.0.0.1', 'Verba Aprovada: 7 - usuário: USUARIO INTERNO ', '7', NULL, NULL, NULL, NULL);

-- Payment receipts: IdVerba 0 = not identified yet.
INSERT INTO Comprovantes (RazaoSocial, valor, Arquivo, dtNow, IdVerba, CodEnt) VALUES
('MERCADO PRIMEIRO LTDA', 80.00, 'comprovante_1001_080.pdf', @hoje, 0, 1001),
('SUPERMERCADO SEGUNDO LTDA', 200.00, 'comprovante_1002_200.pdf', @hoje, 0, 1002),
('DEPOSITO SEM IDENTIFICACAO', 30.00, 'comprovante_desconhecido.pdf', @mespassado, 0, 0),
('MERCADO PRIMEIRO LTDA', 50.00, 'comprovante_verba7.pdf', @mespassado + INTERVAL 5 DAY, 7, 1001);
