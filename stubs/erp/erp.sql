-- Stand-in for the company's Oracle ERP (read by ConexaoOracle): the tables and columns the program reads, seeded
-- to meet the MySQL seed (customers 1001-1003, industries 501-502, verbas of last month). Loaded by setup.sh.
-- Oracle NUMBER columns are numeric (read as Decimal, as ODP.NET does); Oracle DATE columns are timestamp(0).
-- Order dates are relative to the day of loading: "lm" is the first day of last month.

CREATE SCHEMA sydevik;

CREATE TABLE sydevik.pcluc_verbas_cli (
    codcli            numeric(10) PRIMARY KEY,
    razao             varchar(60),
    fantasia          varchar(40),
    cnpj              varchar(18),
    numbanco1         varchar(5),
    numagencia1       varchar(10),
    digagencia1       varchar(2),
    numccorrente1     varchar(20),
    ieent             varchar(20),
    cidade            varchar(40),
    uf                varchar(2),
    limite            numeric(14,2),
    limite_disponivel numeric(14,2),
    vlr_receber       numeric(14,2),
    vl_pedidos        numeric(14,2),
    codplpag          numeric(6),
    prazo             varchar(40),
    codcob            varchar(4),
    cnpj_matriz       varchar(18),
    bloqueio          varchar(1),
    "vlr_venc>=3"     numeric(14,2),
    "vlr_venc>=1"     numeric(14,2)
);

CREATE TABLE pcempr (
    matricula numeric(8) PRIMARY KEY,
    codsetor  numeric(4),
    situacao  varchar(1)
);

CREATE TABLE pcfornec (
    codfornec    numeric(10) PRIMARY KEY,
    fornecedor   varchar(60),
    dtexclusao   timestamp(0),
    revenda      varchar(1),
    codcomprador numeric(8)
);

CREATE TABLE pcprodut (
    codprod   numeric(10) PRIMARY KEY,
    codfornec numeric(10) REFERENCES pcfornec
);

CREATE TABLE pcclient (
    codcli      numeric(10) PRIMARY KEY,
    codcliprinc numeric(10)
);

CREATE TABLE pcpedc (
    numped    numeric(10) PRIMARY KEY,
    data      timestamp(0),
    codcli    numeric(10) REFERENCES pcclient,
    condvenda numeric(2),
    dtcancel  timestamp(0)
);

CREATE TABLE pcpedi (
    numped  numeric(10) REFERENCES pcpedc,
    codprod numeric(10) REFERENCES pcprodut,
    qt      numeric(12,3),
    pvenda  numeric(14,4),
    bonific varchar(1)
);

-- 1001-1003 as in the MySQL seed's Entidades; 1004 is only in the ERP (the sync brings it in): it has no branch
-- digit, an apostrophe in its name and an accented city.
INSERT INTO sydevik.pcluc_verbas_cli VALUES
 (1001, 'MERCADO PRIMEIRO LTDA', 'MERCADO PRIMEIRO', '11111111000191', '001', '1234', '5', '10001-1',
  '111111111111', 'SAO PAULO', 'SP', 10000.00, 7500.00, 2500.00, 0.00, 1, '28', 'BK', '11111111000191', 'N', 0.00, 0.00),
 (1002, 'SUPERMERCADO SEGUNDO LTDA', 'SUPER SEGUNDO', '22222222000192', '341', '0456', NULL, '20002-2',
  '222222222222', 'CAMPINAS', 'SP', 5000.00, 1000.00, 4000.00, 0.00, 2, '21', 'BK', '22222222000192', 'N', 0.00, 150.00),
 (1003, 'EMPORIO TERCEIRO ME', 'EMPORIO TERCEIRO', '33333333000193', '237', '0789', '1', '30003-3',
  '333333333333', 'SANTOS', 'SP', 2000.00, 0.00, 2000.00, 0.00, 1, '14', 'CART', '33333333000193', 'S', 800.00, 800.00),
 (1004, 'MERCEARIA D''OURO LTDA', 'MERCEARIA D''OURO', '44444444000194', '001', '2020', NULL, '40004-4',
  'ISENTO', 'SÃO JOSÉ DOS CAMPOS', 'SP', 3000.00, 3000.00, 0.00, 120.00, 1, '28', 'BK', '44444444000194', 'N', 0.00, 0.00);

INSERT INTO pcempr VALUES (9001, 2, 'A'), (9067, 2, 'A');

-- 504 is not for resale; 505 sold nothing in the last 3 days: FrmServidor copies only 501, 502 and 503.
INSERT INTO pcfornec VALUES
 (501, 'INDUSTRIA ALFA', NULL, 'S', 9001),
 (502, 'INDUSTRIA BETA', NULL, 'S', 9001),
 (503, 'INDUSTRIA GAMA', NULL, 'S', 9001),
 (504, 'MATERIAL DE USO E CONSUMO', NULL, 'N', 9001),
 (505, 'INDUSTRIA DELTA', NULL, 'S', 9067);

INSERT INTO pcprodut VALUES (1, 501), (2, 501), (3, 502), (4, 503), (5, 504), (6, 505);

INSERT INTO pcclient VALUES (1001, 1001), (1002, 1002), (1003, 1003), (1004, 1004);

-- Last month: 1001 buys 1500.00 of supplier 501 (orders 1 and 2; a null bonific counts as N) and 1002 buys
-- 1200.00 of 502 (order 6). Not counted: the bonus item of order 2, cancelled order 3, order 4 (condvenda 5),
-- order 5 (two months ago). Orders 7 (today) and 8 (10 days ago) only feed the industry list.
WITH d AS (SELECT date_trunc('month', localtimestamp(0)) - interval '1 month' AS lm)
INSERT INTO pcpedc (numped, data, codcli, condvenda, dtcancel)
SELECT * FROM (VALUES
 (1, (SELECT lm FROM d) + interval '4 days',  1001, 1, NULL::timestamp),
 (2, (SELECT lm FROM d) + interval '14 days', 1001, 1, NULL),
 (3, (SELECT lm FROM d) + interval '9 days',  1001, 1, (SELECT lm FROM d) + interval '10 days'),
 (4, (SELECT lm FROM d) + interval '19 days', 1001, 5, NULL),
 (5, (SELECT lm FROM d) - interval '1 month' + interval '9 days', 1001, 1, NULL),
 (6, (SELECT lm FROM d) + interval '7 days',  1002, 1, NULL),
 (7, current_date::timestamp,                 1004, 1, NULL),
 (8, current_date - 10,                       1003, 1, NULL)
) AS v;

INSERT INTO pcpedi VALUES
 (1, 1, 10, 50.00, 'N'),
 (1, 2, 5, 100.00, NULL),
 (2, 1, 20, 25.00, 'N'),
 (2, 2, 3, 10.00, 'S'),
 (3, 1, 100, 10.00, 'N'),
 (4, 1, 7, 10.00, 'N'),
 (5, 1, 1, 999.00, 'N'),
 (6, 3, 12, 100.00, 'N'),
 (7, 1, 1, 10.00, 'N'),
 (7, 3, 1, 10.00, 'N'),
 (7, 4, 1, 10.00, 'N'),
 (7, 5, 1, 10.00, 'N'),
 (8, 6, 1, 10.00, 'N');
