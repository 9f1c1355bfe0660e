-- =====================================================================================
-- Schema of the databases the screens read and write (MariaDB). db/start-mariadb.sh loads
-- it when the databases are missing. InnoDB (the code sends START TRANSACTION / ROLLBACK),
-- utf8mb4, no foreign keys, every non-key column NULL-able unless the VB code reads it
-- without a DBNull check (those are NOT NULL with a default).
--
-- Database names are placeholders for the runtime variables:
--   linkcenter  = connection default DB = classPrincipal.strBD_LinkCenter = strBD_MelreLia
--                 (the code names uc, logra_*, consumidor, agrupamento, setor_clas_comercial
--                  under two or three of these; uc_temp is CREATED under strBD_LinkCenter and
--                  READ under strBD_MelreLia, so all three must be the same database)
--   veiculos    = strBD_Veiculos
--   almox       = strBD_Almox
--   fatwin      = strBD_FatWin  (must NOT be linkcenter: both have a `feriados` table with
--                                different columns)
--   contab      = strBD_Contab
--   vida        = strBD_Vida
--   falcon      = config 'integracao.bd.falcon' (sbancoFalcon, PesquisarConjunto pBanco)
-- Every variable must hold a bare identifier (no backticks): some call sites wrap it in
-- backticks themselves ("`" & strBD_X & "`.`t`"), others do not.
--
-- Flags are plain TINYINT (not TINYINT(1)): several readers test `= 1`; a driver that maps
-- TINYINT(1) to Boolean would return True, which VB compares as -1.
--
-- Server settings the SQL relies on (not DDL):
--   * sql_mode without STRICT_TRANS_TABLES (e.g. 'NO_ENGINE_SUBSTITUTION'):
--     frmCadastroUCFaturamento.3.vb writes numeric columns as quoted strings that may be ''
--     (perdas, demanda_*, id_endereco_entrega, id_classe_tarifaria); strict mode rejects
--     '' for INT/DECIMAL (ERROR 1366).
--   * no ANSI_QUOTES (frmCadastroUC.3.vb:219 writes `historico` as a "double-quoted" literal).
--   * lower_case_table_names = 0 is fine, but then `dec_fec_Tipo` must keep its capital T.
-- =====================================================================================

CREATE DATABASE IF NOT EXISTS `linkcenter` DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `veiculos`   DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `almox`      DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `fatwin`     DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `contab`     DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `vida`       DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE IF NOT EXISTS `falcon`     DEFAULT CHARACTER SET utf8mb4;

-- -------------------------------------------------------------------------------------
-- linkcenter (default DB; also strBD_LinkCenter and strBD_MelreLia)
-- -------------------------------------------------------------------------------------
USE `linkcenter`;

-- Settings read by classPrincipal.GetConfig(chave).
CREATE TABLE `config` (
  `chave` VARCHAR(100) NOT NULL,
  `valor` VARCHAR(255) NOT NULL DEFAULT '',
  PRIMARY KEY (`chave`)
) ENGINE=InnoDB;

INSERT INTO `config` (`chave`, `valor`) VALUES
  ('bd.utilizar.fatwin', 'S'),
  ('integracao.bd.falcon', 'falcon'),
  ('cod.class.susp.inad', '30.05.01'),
  ('sistema.rpt.AutorizacaoDebitoCC', 'S'),
  ('id.agrupamento.email', '0');

-- Who changed which row, written by classPrincipal.SalvarAuditoria.
CREATE TABLE `auditoria` (
  `id`                             INT NOT NULL AUTO_INCREMENT,
  `tabela`                         VARCHAR(64)  NULL,
  `id_registro`                    VARCHAR(30)  NULL,
  `tipo`                           CHAR(1)      NULL,   -- I insert / U update / O other
  `protocolo`                      DOUBLE       NULL,
  `sub_protocolo`                  INT          NULL,
  `codigo_classificacao_comercial` VARCHAR(20)  NULL,
  `banco_dados`                    VARCHAR(64)  NULL,
  `dados`                          TEXT         NULL,   -- the row as it stood: one column=value a line
  `id_usuario`                     INT          NULL,
  `data_hora_usuario`              DATETIME     NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `banco` (
  `id`                 INT NOT NULL AUTO_INCREMENT,
  `codigo_febraban`    VARCHAR(10)  NULL,
  `conta_padrao`       TINYINT      NOT NULL DEFAULT 0,
  `descricao`          VARCHAR(255) NULL,
  `agencia`            VARCHAR(20)  NULL,
  `convenio`           VARCHAR(20)  NULL,
  `tipo`               CHAR(1)      NULL,            -- 'C' credito / 'D' debito / ''
  `data_hora_usuario`  DATETIME     NULL,
  `id_usuario`         INT          NULL,
  `usa_cad_cons_uc`    TINYINT      NOT NULL DEFAULT 0,
  `baixa_parcelamento` TINYINT      NOT NULL DEFAULT 0,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- Commercial classification tree; id is TEXT like '10', '10.07', '30.02.04' (ORDER BY id
-- must put parents before children, so it has to stay a string).
CREATE TABLE `classificacao_comercial` (
  `id`                        VARCHAR(20)  NOT NULL,
  `descricao`                 VARCHAR(255) NULL,
  `historico`                 VARCHAR(255) NULL,
  `caminho_html`              VARCHAR(500) NULL,
  `artigo`                    VARCHAR(255) NULL,
  `reclamante`                TINYINT NULL DEFAULT 0,
  `consumidor`                TINYINT NULL DEFAULT 0,
  `verificar_divida`          TINYINT NULL DEFAULT 0,
  `abre_vistoria`             TINYINT NULL DEFAULT 0,
  `imprimir_servico`          TINYINT NULL DEFAULT 0,
  `imprimir_reclamacao`       TINYINT NULL DEFAULT 0,
  `imprimir_croqui`           TINYINT NULL DEFAULT 0,
  `imprimir_autorizacao`      TINYINT NULL DEFAULT 0,
  `ligado`                    TINYINT NULL DEFAULT 0,
  `desligado`                 TINYINT NULL DEFAULT 0,
  `cortado`                   TINYINT NULL DEFAULT 0,
  `desativado`                TINYINT NULL DEFAULT 0,
  `anexoi`                    TINYINT NULL DEFAULT 0,
  `anexoiii`                  TINYINT NULL DEFAULT 0,
  `ouvidoria`                 TINYINT NULL DEFAULT 0,
  `calc_der_fer`              TINYINT NULL DEFAULT 0,
  `imprime_toi`               TINYINT NOT NULL DEFAULT 0,   -- read with no DBNull check
  `imprime_apr`               TINYINT NOT NULL DEFAULT 0,   -- read with no DBNull check
  `imprime_aviso_automatico`  TINYINT NOT NULL DEFAULT 0,   -- read with no DBNull check
  `imprime_os_automatica`     TINYINT NOT NULL DEFAULT 0,   -- read with no DBNull check
  `controle_movimentacao`     TINYINT NOT NULL DEFAULT 0,   -- read with no DBNull check
  `prazo_bt_rural`            DECIMAL(10,2) NULL,
  `prazo_rural`               DECIMAL(10,2) NULL,
  `prazo_bt_urbano`           DECIMAL(10,2) NULL,
  `prazo_urbano`              DECIMAL(10,2) NULL,
  `prazo_mt_rural`            DECIMAL(10,2) NULL,
  `prazo_mt_urbano`           DECIMAL(10,2) NULL,
  `prazo_grupo_a`             DECIMAL(10,2) NULL,
  `prazo_dias`                TINYINT NULL DEFAULT 0,
  `prazo_horas`               TINYINT NULL DEFAULT 0,
  `prazo_uteis`               TINYINT NULL DEFAULT 0,
  `prazo_corridos`            TINYINT NULL DEFAULT 0,
  `unidade`                   VARCHAR(10)  NULL,            -- 'dias' / 'horas'
  `id_taxa_monofasico`        VARCHAR(20)  NULL,            -- fatwin.codigos.num (text, may be '')
  `id_taxa_bifasico`          VARCHAR(20)  NULL,
  `id_taxa_trifasico`         VARCHAR(20)  NULL,
  `id_taxa_grupo_a`           VARCHAR(20)  NULL,
  `descricao_taxa_monofasico` VARCHAR(255) NULL,
  `descricao_taxa_bifasico`   VARCHAR(255) NULL,
  `descricao_taxa_trifasico`  VARCHAR(255) NULL,
  `descricao_taxa_grupo_a`    VARCHAR(255) NULL,
  `valor_monofasico`          DECIMAL(12,2) NULL,
  `valor_bifasico`            DECIMAL(12,2) NULL,
  `valor_trifasico`           DECIMAL(12,2) NULL,
  `valor_grupo_a`             DECIMAL(12,2) NULL,
  `aneel`                     TINYINT NULL DEFAULT 0,
  `empresa`                   TINYINT NULL DEFAULT 0,
  `sistema`                   TINYINT NULL DEFAULT 0,
  `abre_os_vinculada`         VARCHAR(20)  NULL,            -- '' or a classification id
  `id_setor`                  INT          NULL,
  `ds_setor`                  VARCHAR(255) NULL,
  `id_grupo`                  INT          NULL,
  `id_subgrupo`               INT          NULL,
  `id_subgruposeq`            INT          NULL,
  `inclui_subgrupo`           TINYINT      NULL DEFAULT 0,  -- never written by this code
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `setor_clas_comercial` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `posto_atendimento` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  `ds_cidade` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `logra_municipio` (
  `id`                INT NOT NULL AUTO_INCREMENT,
  `descricao`         VARCHAR(255) NULL,
  `descricao_uf`      VARCHAR(50)  NULL,   -- UF code (UC's Txt_Uf has MaxLength 2)
  `id_fatwin`         INT          NULL,
  `id_usuario`        INT          NULL,
  `data_hora_usuario` DATETIME     NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `logra_distrito` (
  `id`                  INT NOT NULL AUTO_INCREMENT,
  `descricao`           VARCHAR(255) NULL,
  `id_municipio`        INT          NULL,
  `descricao_municipio` VARCHAR(255) NULL,
  `descricao_uf`        VARCHAR(50)  NULL,
  `id_usuario`          INT          NULL,
  `data_hora_usuario`   DATETIME     NULL,
  PRIMARY KEY (`id`),
  KEY (`id_municipio`)
) ENGINE=InnoDB;

CREATE TABLE `logra_bairro` (
  `id`                  INT NOT NULL AUTO_INCREMENT,
  `descricao`           VARCHAR(255) NULL,
  `id_municipio`        INT          NULL,
  `descricao_municipio` VARCHAR(255) NULL,
  `id_distrito`         INT          NULL,
  `descricao_distrito`  VARCHAR(255) NULL,
  `descricao_uf`        VARCHAR(50)  NULL,
  `id_usuario`          INT          NULL,
  `data_hora_usuario`   DATETIME     NULL,
  PRIMARY KEY (`id`),
  KEY (`id_municipio`), KEY (`id_distrito`)
) ENGINE=InnoDB;

-- Streets, written by frmCadastroLograRua; a plain table with denormalised copies of its
-- neighbourhood's, like logra_bairro/logra_distrito, serves every read.
CREATE TABLE `logra_rua` (
  `id`                  INT NOT NULL AUTO_INCREMENT,
  `descricao`           VARCHAR(255) NULL,
  `cep`                 VARCHAR(10)  NULL,
  `id_bairro`           INT          NULL,
  `descricao_bairro`    VARCHAR(255) NULL,
  `id_distrito`         INT          NULL,
  `descricao_distrito`  VARCHAR(255) NULL,
  `id_municipio`        INT          NULL,
  `descricao_municipio` VARCHAR(255) NULL,
  `descricao_uf`        VARCHAR(50)  NULL,
  `regiao_urbana`       TINYINT      NULL DEFAULT 0,
  `regiao_rural`        TINYINT      NULL DEFAULT 0,
  `id_usuario`          INT          NULL,
  `data_hora_usuario`   DATETIME     NULL,
  PRIMARY KEY (`id`),
  KEY (`id_bairro`), KEY (`id_distrito`), KEY (`id_municipio`)
) ENGINE=InnoDB;

CREATE TABLE `consumidor` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `nome`      VARCHAR(255) NULL,
  `cpf_cnpj`  VARCHAR(20)  NULL,
  `rg`        VARCHAR(20)  NULL,
  `matricula` INT          NULL DEFAULT 0,
  `endereco`  VARCHAR(255) NULL,
  `numero`    VARCHAR(50)  NULL,
  `cep`       VARCHAR(10)  NULL,
  `bairro`    VARCHAR(255) NULL,
  `distrito`  VARCHAR(255) NULL,
  `municipio` VARCHAR(255) NULL,
  `uf`        VARCHAR(50)  NULL,
  `tipo`               CHAR(1)      NULL,   -- 'F' fisica / 'J' juridica
  `ie`                 VARCHAR(30)  NULL,
  `emissor_rg`         VARCHAR(20)  NULL,
  `data_cadastro`      DATE         NULL,
  `data_nascimento`    DATE         NULL,
  `uf_nascimento`      VARCHAR(2)   NULL,
  `estado_civil`       VARCHAR(20)  NULL,   -- the combo's text
  `conjuge`            VARCHAR(50)  NULL,
  `sexo`               VARCHAR(20)  NULL,   -- the combo's text
  `profissao`          VARCHAR(100) NULL,
  `id_nacionalidade`   INT          NULL,
  `observacao`         VARCHAR(255) NULL,
  `associado`          TINYINT      NULL DEFAULT 0,
  `data_associacao`    DATE         NULL,
  `id_endereco`        INT          NULL,   -- logra_rua.id; endereco..uf are its copies
  `complemento`        VARCHAR(255) NULL,
  `email`              VARCHAR(255) NULL,
  `telefone`           VARCHAR(30)  NULL,
  `celular`            VARCHAR(30)  NULL,
  `fax`                VARCHAR(30)  NULL,
  `nome_mae`           VARCHAR(255) NULL,
  `nome_pai`           VARCHAR(255) NULL,
  `id_banco`           INT          NULL,
  `agencia`            VARCHAR(50)  NULL,
  `conta_corrente`     VARCHAR(50)  NULL,
  `id_usuario`         INT          NULL,
  `data_hora_usuario`  DATETIME     NULL,
  PRIMARY KEY (`id`),
  KEY (`nome`)
) ENGINE=InnoDB;

-- Read by frmCadastroConsumidor: the CPF lookup page and the folder of the consumers' documents.
INSERT INTO `config` (`chave`, `valor`) VALUES
  ('sistema.link.consulta.cpf', 'https://servicos.receita.fazenda.gov.br/servicos/cpf/consultasituacao/consultapublica.asp'),
  ('sistema.caminho.documentos', '/var/tmp/cadastro-documentos');

-- Only named as a PesquisarConsumidor/PesquisarConsumidorReclamante table argument; same
-- column set as consumidor (the union search needs all 12).
CREATE TABLE `reclamante` LIKE `consumidor`;

CREATE TABLE `uc` (
  `id`                       INT NOT NULL AUTO_INCREMENT,
  `id_consumidor`            INT          NULL,
  `nome`                     VARCHAR(255) NULL,
  `conjuge_fatura`           TINYINT      NULL DEFAULT 0,
  `id_classe`                INT          NULL,
  `descricao_classe`         VARCHAR(255) NULL,
  `id_classe_tarifaria`      INT          NULL,
  `descricao_classe_tar`     VARCHAR(255) NULL,
  `rota`                     INT          NULL,
  `sequencia`                INT          NULL,
  `zlc`                      VARCHAR(50)  NULL,
  `situacao`                 VARCHAR(50)  NULL,   -- read only (LocalizarUC): 'D…'/'I…' waive the meter
  `unid_id_fatwin`           INT          NULL,   -- fatwin.uc_faturamento.id
  `id_medidor`               INT          NULL,   -- written on insert by frmCadastroUCFaturamento; the other meter columns are read only (frmCadastroUC.LocalizarUC)
  `numero_medidor`           VARCHAR(50)  NULL,
  `constante_medidor`        DECIMAL(12,2) NULL,
  `modelo_medidor`           VARCHAR(255) NULL,
  `data_instalacao_medidor`  DATE         NULL,
  `leitura_kwh`              INT          NULL,
  `id_banco`                 INT          NULL,
  `descricao_banco`          VARCHAR(255) NULL,
  `conta_corrente`           VARCHAR(50)  NULL,
  `agencia`                  VARCHAR(20)  NULL,
  `grupo`                    CHAR(1)      NULL,   -- 'A' / 'B'
  `perdas`                   DECIMAL(12,2) NULL,
  `data_cadastro`            DATE         NULL,
  `cpf_cnpj`                 VARCHAR(20)  NULL,
  `ie`                       VARCHAR(30)  NULL,
  `rg`                       VARCHAR(20)  NULL,
  `id_cnae`                  INT          NULL,
  `codigo_cnae`              VARCHAR(20)  NULL,
  `descricao_cnae`           VARCHAR(255) NULL,
  `tipo`                     CHAR(1)      NULL,   -- 'F' / 'J'
  `id_endereco`              INT          NULL,
  `endereco`                 VARCHAR(255) NULL,
  `numero`                   VARCHAR(50)  NULL,
  `cep`                      VARCHAR(10)  NULL,
  `complemento`              VARCHAR(255) NULL,
  `quadra`                   VARCHAR(10)  NULL,
  `lote`                     VARCHAR(10)  NULL,
  `bairro`                   VARCHAR(255) NULL,
  `cidade`                   VARCHAR(255) NULL,
  `distrito`                 VARCHAR(255) NULL,
  `uf`                       VARCHAR(50)  NULL,
  `registro_imovel`          VARCHAR(255) NULL,
  `numero_caixa`             VARCHAR(50)  NULL,
  `id_endereco_entrega`      INT          NULL,
  `endereco_entrega`         VARCHAR(255) NULL,
  `numero_entrega`           VARCHAR(50)  NULL,
  `cep_entrega`              VARCHAR(10)  NULL,
  `complemento_entrega`      VARCHAR(255) NULL,
  `quadra_entrega`           VARCHAR(10)  NULL,
  `lote_entrega`             VARCHAR(10)  NULL,
  `bairro_entrega`           VARCHAR(255) NULL,
  `cidade_entrega`           VARCHAR(255) NULL,
  `distrito_entrega`         VARCHAR(255) NULL,
  `uf_entrega`               VARCHAR(50)  NULL,
  `demanda_contratada`       DECIMAL(12,2) NULL,
  `demanda_contratada_ponta` DECIMAL(12,2) NULL,
  `demanda_contratada_fp`    DECIMAL(12,2) NULL,   -- written as `demanda_contratada_FP`
  `data_contrato_demanda`    DATE         NULL,
  `telefone`                 VARCHAR(30)  NULL,
  `fax`                      VARCHAR(30)  NULL,
  `celular`                  VARCHAR(30)  NULL,
  `tipo_ligacao`             CHAR(1)      NULL,   -- 'A' aerea / 'S' subterranea
  `tipo_fase`                CHAR(1)      NULL,   -- 'M' / 'B' / 'T'
  `regiao`                   CHAR(1)      NULL,   -- 'U' / 'R'
  `conjunto`                 VARCHAR(50)  NULL,   -- conjunto.codigo text
  `fase_ligacao`             VARCHAR(10)  NULL,   -- '', 'AN' ... 'ABCN'
  `tensao`                   VARCHAR(50)  NULL,   -- tensao.tensao text
  `id_agrupamento`           INT          NULL,
  `id_uc_agrupamento`        INT          NULL,
  `aparelho_saude`           TINYINT      NULL DEFAULT 0,
  `pagamento_governo`        TINYINT      NULL DEFAULT 0,
  `vip_comercial`            TINYINT      NULL DEFAULT 0,
  `vip_tecnico`              TINYINT      NULL DEFAULT 0,
  `qh`                       TINYINT      NULL DEFAULT 0,
  `vencimento_prox_mes`      TINYINT      NULL DEFAULT 0,
  `pagamento_duvidoso`       TINYINT      NULL DEFAULT 0,
  `isento_iluminacao`        TINYINT      NULL DEFAULT 0,
  `aliquota_diferente`       TINYINT      NULL DEFAULT 0,
  `bloquear_transferencia`   TINYINT      NULL DEFAULT 0,
  `historico`                MEDIUMTEXT   NULL,
  `isento_taxa_correio`      TINYINT      NULL DEFAULT 0,
  `sorteio_aneel`            TINYINT      NULL DEFAULT 0,
  `id_tipo_medicao_aparelho` INT          NULL,
  `email_alternativo`        VARCHAR(255) NULL,
  `data_hora_usuario`        DATETIME     NULL,
  `id_usuario`               INT          NULL,
  PRIMARY KEY (`id`),
  KEY (`id_consumidor`),
  KEY (`rota`, `sequencia`)
) ENGINE=InnoDB;

-- Meters: the meter search's columns (modPesquisaSimples p7_medidor) and those the UC screens
-- show; uc.id_medidor names the unit's meter.
CREATE TABLE `medidor` (
  `id`              INT NOT NULL AUTO_INCREMENT,
  `descricao`       VARCHAR(255)  NULL,
  `numero`          VARCHAR(50)   NULL,
  `data_fabricacao` DATE          NULL,
  `marca`           VARCHAR(100)  NULL,
  `tipo`            VARCHAR(50)   NULL,
  `modelo`          VARCHAR(255)  NULL,
  `constante`       DECIMAL(12,2) NULL,
  `data_instalacao` DATE          NULL,
  `leitura_kwh`     INT           NULL,   -- last reading
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `atendimento_comercial` (
  `id`                             INT NOT NULL AUTO_INCREMENT,
  `protocolo`                      BIGINT       NULL,
  `sub_protocolo`                  INT          NULL,
  `id_uc`                          INT          NULL,
  `id_consumidor`                  INT          NULL,
  `codigo_classificacao_comercial` VARCHAR(20)  NULL,  -- classificacao_comercial.id
  `observacao`                     TEXT         NULL,
  `nome`                           VARCHAR(255) NULL,  -- written by classPrincipal.AbrirOS/ConcluirOS
  `id_posto_atendimento`           INT          NULL,
  `ds_posto_atendimento`           VARCHAR(255) NULL,
  `situacao`                       VARCHAR(50)  NULL,
  `parecer`                        VARCHAR(255) NULL,
  `id_usuario`                     INT          NULL,
  `data_hora_usuario`              DATETIME     NULL,
  `data_hora_conclusao`            DATETIME     NULL,
  PRIMARY KEY (`id`),
  KEY (`protocolo`), KEY (`id_uc`), KEY (`id_consumidor`), KEY (`codigo_classificacao_comercial`)
) ENGINE=InnoDB;

CREATE TABLE `tarifa_social` (
  `id`            INT NOT NULL AUTO_INCREMENT,
  `id_uc`         INT          NULL,
  `id_consumidor` INT          NULL,
  `nome`          VARCHAR(255) NULL,
  `cpf`           VARCHAR(20)  NULL,
  `rg`            VARCHAR(20)  NULL,
  `status`        VARCHAR(50)  NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- Consumer classes (combo items "NNNN - descricao"), each with the tariff class a group B
-- unit gets; tariff classes by group 'A'/'B' (items "NNNNN - descricao").
CREATE TABLE `classe` (
  `id`                  INT NOT NULL,
  `descricao`           VARCHAR(255) NULL,
  `id_classe_tarifaria` INT          NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `classe_tarifaria` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  `grupo`     CHAR(1)      NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `agrupamento` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- uc.id_tipo_medicao_aparelho is written as (combo index + 1), so ids must run 1..n in
-- ORDER BY id order with no gaps.
CREATE TABLE `tipo_medicao_aparelho` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `tensao` (
  `id`     INT NOT NULL AUTO_INCREMENT,
  `tensao` VARCHAR(50) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `conjunto` (
  `id`     INT NOT NULL AUTO_INCREMENT,
  `codigo` VARCHAR(50) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `cnae` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `codigo`    VARCHAR(20)  NULL,
  `descricao` VARCHAR(255) NULL,
  `controle`  VARCHAR(20)  NULL,   -- 'Usuario' rows are the selectable ones
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `dec_fec_limites` (
  `id`            INT NOT NULL AUTO_INCREMENT,
  `conjunto`      VARCHAR(20)   NULL,   -- zero-padded falcon.conjunto_eletrico.id, written quoted
  `nome_conjunto` VARCHAR(100)  NULL,
  `data_inicio`   DATE          NULL,
  `data_fim`      DATE          NULL,
  `periodo`       VARCHAR(20)   NULL,   -- Mensal / Semestral / Trimestral / Anual
  `dec`           DECIMAL(10,2) NULL,   -- DEC is a reserved word: always backtick it
  `fec`           DECIMAL(10,2) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `dec_fec_origem`  (`id` INT NOT NULL AUTO_INCREMENT, `origem`  VARCHAR(255) NULL, PRIMARY KEY (`id`)) ENGINE=InnoDB;
CREATE TABLE `dec_fec_Tipo`    (`id` INT NOT NULL AUTO_INCREMENT, `Tipo`    VARCHAR(255) NULL, PRIMARY KEY (`id`)) ENGINE=InnoDB;  -- capital T as the code spells it
CREATE TABLE `dec_fec_causa`   (`id` INT NOT NULL AUTO_INCREMENT, `Causa`   VARCHAR(255) NULL, PRIMARY KEY (`id`)) ENGINE=InnoDB;
CREATE TABLE `dec_fec_detalhe` (`id` INT NOT NULL AUTO_INCREMENT, `Detalhe` VARCHAR(255) NULL, PRIMARY KEY (`id`)) ENGINE=InnoDB;

CREATE TABLE `carga_equipamento` (
  `id`                INT NOT NULL AUTO_INCREMENT,
  `descricao`         VARCHAR(255)  NULL,
  `potencia`          DECIMAL(12,2) NOT NULL DEFAULT 0,   -- CStr() on read, no DBNull check
  `id_familia`        INT           NULL,
  `descricao_familia` VARCHAR(255)  NULL,
  `data_hora_usuario` DATETIME      NULL,
  `id_usuario`        INT           NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- The load surveys of a UC and the equipment each found, read by the installed-load report
-- (Relatorio.UI.modImpressao.ImprimeCargaInstalada); potencia of carga_equipamento is in W.
CREATE TABLE `carga` (
  `id`          INT NOT NULL AUTO_INCREMENT,
  `id_uc`       INT          NULL,
  `data`        DATE         NULL,
  `responsavel` VARCHAR(255) NULL,
  PRIMARY KEY (`id`),
  KEY (`id_uc`)
) ENGINE=InnoDB;

CREATE TABLE `carga_item` (
  `id`                   INT NOT NULL AUTO_INCREMENT,
  `id_carga`             INT NULL,
  `id_carga_equipamento` INT NULL,
  `quantidade`           INT NOT NULL DEFAULT 1,
  PRIMARY KEY (`id`),
  KEY (`id_carga`)
) ENGINE=InnoDB;

CREATE TABLE `carga_motivo` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `familia` (
  `id`                INT NOT NULL AUTO_INCREMENT,
  `descricao`         VARCHAR(255) NULL,
  `perecivel`         TINYINT  NOT NULL DEFAULT 0,   -- compared "= 1" with no DBNull check
  `prazo_perecivel`   INT      NOT NULL DEFAULT 0,   -- assigned to .Text with no DBNull check
  `data_hora_usuario` DATETIME NULL,
  `id_usuario`        INT      NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `familia_fornecedor` (
  `id`                   INT NOT NULL AUTO_INCREMENT,
  `descricao_familia`    VARCHAR(255) NULL,
  `descricao_fornecedor` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `nacionalidade` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `dia_vencimento` (
  `id`             INT NOT NULL AUTO_INCREMENT,
  `dia_vencimento` INT     NULL,
  `ativo`          TINYINT NULL DEFAULT 1,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `feriados` (
  `id`           INT NOT NULL AUTO_INCREMENT,
  `data`         DATE         NULL,
  `descricao`    VARCHAR(255) NULL,
  `tipo`         CHAR(1)      NULL,   -- 'F' federal / 'E' estadual / 'M' municipal
  `id_municipio` INT          NULL,   -- logra_municipio.id, NULL for federal
  PRIMARY KEY (`id`),
  KEY (`data`)
) ENGINE=InnoDB;

CREATE TABLE `motivo_reprovacao` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  `ativo`     TINYINT NULL DEFAULT 1,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `motivo_causas` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  `ajuda`     TEXT NULL,
  `ativo`     TINYINT NULL DEFAULT 1,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `ocorrencia_causa` (
  `id`                INT NOT NULL AUTO_INCREMENT,
  `descricao`         VARCHAR(255) NULL,
  `ativo`             TINYINT  NOT NULL DEFAULT 1,   -- CBool() on read
  `id_usuario`        INT      NULL,
  `data_hora_usuario` DATETIME NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- Saved by the generic modPrincipal routines (controls txtId/txtDescricao/chkAtivo); NOT NULL
-- with no default marks a column the form must fill.
CREATE TABLE `fx_dan_ele_eq_familia` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NOT NULL,
  `ativo`     TINYINT NULL DEFAULT 1,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `tipo_documento` (
  `id`                INT NOT NULL AUTO_INCREMENT,   -- ALTER TABLE ... AUTO_INCREMENT = 1 is run on it
  `descricao`         VARCHAR(255) NULL,
  `data_hora_usuario` DATETIME     NULL,
  `id_usuario`        INT          NULL,
  `ativo`             TINYINT      NULL DEFAULT 1,
  `nome_usuario`      VARCHAR(150) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- uc_temp is NOT created here: frmCadastroUC.5.vb builds it at run time as
-- CREATE TEMPORARY TABLE <db>.`uc_temp` LIKE <db>.`uc` (so `uc` must be a base table).

-- -------------------------------------------------------------------------------------
-- veiculos (strBD_Veiculos)
-- -------------------------------------------------------------------------------------
USE `veiculos`;
CREATE TABLE `colaborador` (
  `id`              INT NOT NULL AUTO_INCREMENT,
  `nome`            VARCHAR(150) NULL,
  `cpf`             VARCHAR(20)  NULL,
  `rg`              VARCHAR(20)  NULL,
  `id_setor`        INT          NOT NULL DEFAULT 0,   -- compared "> 0" with no DBNull check
  `descricao_setor` VARCHAR(255) NULL,
  `ativo`           TINYINT      NOT NULL DEFAULT 1,   -- compared "= 1" with no DBNull check
  `profissao`       VARCHAR(50)  NULL,
  `email`           VARCHAR(150) NULL,
  `numero_carteira` VARCHAR(25)  NULL,
  `categoria`       VARCHAR(10)  NULL,
  `data_validade`   DATE         NULL,
  `data_emissao`    DATE         NULL,
  `data_primeira`   DATE         NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- -------------------------------------------------------------------------------------
-- almox (strBD_Almox)
-- -------------------------------------------------------------------------------------
USE `almox`;
CREATE TABLE `setor` (
  `id`        INT NOT NULL AUTO_INCREMENT,   -- shown as Format(id,"000"): keep ids <= 999
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `fornecedor` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `nome`      VARCHAR(255) NULL,
  `cnpj`      VARCHAR(20)  NULL,
  `endereco`  VARCHAR(255) NULL,
  `municipio` VARCHAR(255) NULL,
  `uf`        VARCHAR(50)  NULL,
  `telefone`  VARCHAR(30)  NULL,
  `conta_ctb` VARCHAR(30)  NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `fornecedor_contato` (
  `id`       INT NOT NULL AUTO_INCREMENT,
  `nome`     VARCHAR(255) NULL,
  `endereco` VARCHAR(255) NULL,
  `cidade`   VARCHAR(255) NULL,
  `uf`       VARCHAR(50)  NULL,
  `email`    VARCHAR(150) NULL,
  `telefone` VARCHAR(30)  NULL,
  `celular`  VARCHAR(30)  NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- -------------------------------------------------------------------------------------
-- fatwin (strBD_FatWin) - billing system, read only here
-- -------------------------------------------------------------------------------------
USE `fatwin`;
CREATE TABLE `codigos` (
  `num`      VARCHAR(20)   NOT NULL,   -- text: LEFT(`num`,4) = '9040', `num` = '...'
  `descri`   VARCHAR(255)  NULL,
  `datanova` DATE          NULL,
  `valor`    DECIMAL(12,2) NULL,
  PRIMARY KEY (`num`)
) ENGINE=InnoDB;

CREATE TABLE `feriados` (
  `data`      DATE         NULL,
  `descricao` VARCHAR(255) NULL,
  `tipo`      CHAR(1)      NULL,
  `municipio` INT          NULL,
  KEY (`data`)
) ENGINE=InnoDB;

CREATE TABLE `uc_faturamento` (
  `id`                    INT NOT NULL,
  `historico`             MEDIUMTEXT NULL,
  `micro_geracao`         TINYINT NULL DEFAULT 0,
  `irrigacao_aquicultura` TINYINT NULL DEFAULT 0,
  `tarifa_branca`         TINYINT NULL DEFAULT 0,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- -------------------------------------------------------------------------------------
-- contab (strBD_Contab)
-- -------------------------------------------------------------------------------------
USE `contab`;
-- PesquisarPlanoContasContabil lists CONTA, DESCRIÇÃO (accented). MariaDB does not fold
-- accents in identifiers, so the column must really be named `descrição`.
CREATE TABLE `ctb_plano_contas` (
  `conta`     VARCHAR(30)  NOT NULL,
  `descrição` VARCHAR(255) NULL,
  PRIMARY KEY (`conta`)
) ENGINE=InnoDB;

CREATE TABLE `plano_contas` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `conta`     VARCHAR(30)  NULL,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

CREATE TABLE `historico_padrao` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

-- -------------------------------------------------------------------------------------
-- vida (strBD_Vida)
-- -------------------------------------------------------------------------------------
USE `vida`;
CREATE TABLE `cad_ordem` (
  `sub_ordem`    VARCHAR(20)  NOT NULL,
  `descricao`    VARCHAR(255) NULL,
  `modelo_ordem` VARCHAR(10)  NULL,   -- 'ODI' rows are listed
  PRIMARY KEY (`sub_ordem`)
) ENGINE=InnoDB;

-- -------------------------------------------------------------------------------------
-- falcon (config integracao.bd.falcon -> sbancoFalcon)
-- -------------------------------------------------------------------------------------
USE `falcon`;
CREATE TABLE `conjunto_eletrico` (
  `id`        INT NOT NULL AUTO_INCREMENT,
  `sigla`     VARCHAR(20)  NULL,
  `descricao` VARCHAR(255) NULL,
  PRIMARY KEY (`id`)
) ENGINE=InnoDB;

