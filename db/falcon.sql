-- Falcon_Sys database in its plainest working form: the schemas, tables, views and
-- procedures the program's screens use, the program's account and a first user.
-- Loaded by db/start; it drops and recreates its schemas, so it can be re-run.

DROP DATABASE IF EXISTS `selteza`;
DROP DATABASE IF EXISTS `falcon_demo`;
DROP DATABASE IF EXISTS `almox`;
DROP DATABASE IF EXISTS `linkcenter`;

-- The program's account (Clas_MySQL.Mysql_User_Default); events are created with it as DEFINER.
CREATE USER IF NOT EXISTS 'falcon'@'%' IDENTIFIED BY 'falcon';
GRANT ALL PRIVILEGES ON *.* TO 'falcon'@'%' WITH GRANT OPTION;

-- ===================== selteza (Integracao.BD_Dominio) =====================
CREATE DATABASE `selteza` DEFAULT CHARACTER SET utf8mb4;
USE `selteza`;

-- Systems that share these security tables; Get_Id_System looks a system up by its prefix.
CREATE TABLE `sistemas` (
  `id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `prefixo` VARCHAR(30) NOT NULL UNIQUE,
  `descricao` VARCHAR(100) NOT NULL
);
INSERT INTO `sistemas` (`id`, `prefixo`, `descricao`) VALUES (1, 'falcon_', 'Falcon');

CREATE TABLE `permissao_menu` (
  `id_permissao` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `descricao` VARCHAR(100) NOT NULL
);

CREATE TABLE `permissao_menu_det` (
  `id_sistema` INT NOT NULL,
  `id_detalhe` INT NOT NULL,
  `id_permissao` INT NOT NULL,
  `name` VARCHAR(100) NOT NULL,
  `text` VARCHAR(200) NOT NULL DEFAULT '',
  `parent_id` INT NOT NULL DEFAULT 0,
  `habilitado` INT NOT NULL DEFAULT 1,
  PRIMARY KEY (`id_sistema`, `id_permissao`, `id_detalhe`)
);

CREATE TABLE `usuarios` (
  `id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `nome` VARCHAR(100) NOT NULL,
  `login` VARCHAR(50) NOT NULL UNIQUE,
  `senha` VARCHAR(100) NOT NULL,
  `perfil_menu` INT NULL,
  `administrador` INT NOT NULL DEFAULT 0,
  `ultimo_acesso` DATETIME NULL
);

CREATE TABLE `usuarios_empresas` (
  `id_usuario` INT NOT NULL,
  `empresa` VARCHAR(60) NOT NULL,
  `id_sistema` INT NOT NULL,
  `id_permissao` INT NOT NULL DEFAULT 0,
  PRIMARY KEY (`id_usuario`, `empresa`, `id_sistema`)
);

CREATE VIEW `vw_usuarios` AS
  SELECT u.`id`, u.`nome`, u.`login`, u.`administrador`, u.`perfil_menu`, p.`descricao` AS `descricao_perfil`
    FROM `usuarios` u LEFT JOIN `permissao_menu` p ON p.`id_permissao` = u.`perfil_menu`;

-- First user: login "admin", password "admin" (stored through Clas_Main.Crypt).
INSERT INTO `permissao_menu` (`id_permissao`, `descricao`) VALUES (1, 'Administrador');
INSERT INTO `usuarios` (`id`, `nome`, `login`, `senha`, `perfil_menu`, `administrador`) VALUES (1, 'Administrador', 'admin', '$@CR9', 1, 1);
INSERT INTO `usuarios_empresas` (`id_usuario`, `empresa`, `id_sistema`, `id_permissao`) VALUES (1, 'demo', 1, 1);

-- Users, menu permission profiles and special access rights
-- Audit trail written by Clas_Main.GravaRastreamento after each change in the user screen.
CREATE TABLE `rastreamento` (
  `id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `data` DATETIME NOT NULL,
  `id_usuario` INT NOT NULL,
  `login` VARCHAR(50) NOT NULL DEFAULT '',
  `descricao` VARCHAR(255) NOT NULL
);

-- ===================== falcon_demo (the company: Integracao.BD_Falcon) =====================
CREATE DATABASE `falcon_demo` DEFAULT CHARACTER SET utf8mb4;
USE `falcon_demo`;

CREATE TABLE `empresa` (
  `id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `id_empresa` BIGINT NULL UNIQUE,
  `sigla` VARCHAR(20) NOT NULL DEFAULT '',
  `razao_social` VARCHAR(150) NOT NULL DEFAULT '',
  `cnpj` VARCHAR(20) NOT NULL DEFAULT '',
  `inscricao_estadual` VARCHAR(20) NOT NULL DEFAULT '',
  `inscricao_municipal` VARCHAR(20) NOT NULL DEFAULT '',
  `endereco` VARCHAR(255) NOT NULL DEFAULT '',
  `numero` VARCHAR(20) NOT NULL DEFAULT '',
  `complemento` VARCHAR(100) NOT NULL DEFAULT '',
  `cidade` VARCHAR(255) NOT NULL DEFAULT '',
  `bairro` VARCHAR(255) NOT NULL DEFAULT '',
  `uf` VARCHAR(2) NOT NULL DEFAULT '',
  `cep` VARCHAR(11) NOT NULL DEFAULT '',
  `fone` VARCHAR(15) NOT NULL DEFAULT '',
  `fax` VARCHAR(15) NOT NULL DEFAULT '',
  `endereco_web` VARCHAR(255) NOT NULL DEFAULT '',
  `logotipo` LONGBLOB NULL,
  `logotipo_vertical` LONGBLOB NULL
);
INSERT INTO `empresa` (`id`, `id_empresa`, `sigla`, `razao_social`) VALUES (1, 1, 'DEMO', 'Distribuidora Demo de Energia');

-- Company record, error log and system parameters
-- The error log: one row per failing statement, written by Clas_MySQL when its flag says so.
CREATE TABLE `erro` (
  `id` BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `data` DATETIME NOT NULL,
  `descricao` TEXT NULL,
  `sql` TEXT NULL,
  `form` VARCHAR(100) NOT NULL DEFAULT '',
  `cod_usuario` INT NULL,
  `login_usuario` VARCHAR(50) NOT NULL DEFAULT '',
  `nome_computador` VARCHAR(100) NOT NULL DEFAULT '',
  `mac_address` VARCHAR(30) NOT NULL DEFAULT '',
  `versao` VARCHAR(30) NOT NULL DEFAULT '',
  KEY `ix_erro_data` (`data`)
);

-- System parameters (Clas_Objetos.CO_Table_Configuracoes); column comments are the grid headers.
CREATE TABLE `configuracoes` (
  `nome` VARCHAR(100) NOT NULL PRIMARY KEY COMMENT 'Nome',
  `tipo` VARCHAR(30) NOT NULL DEFAULT 'String' COMMENT 'Tipo',
  `valor` TEXT NULL COMMENT 'Valor',
  `valor_padrao` TEXT NULL COMMENT 'Valor Padrão',
  `descricao` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Descrição',
  `acesso` INT NOT NULL DEFAULT 1 COMMENT 'Acesso'
);

-- Users, menu permission profiles and special access rights
-- A user's special rights (Frm_Cadastro_Cnf_User_Access_Profile); id_usuario and
-- dt_ultima_movimentacao are the fields Clas_PreDef_Df.Set_User_Table_Name appends.
CREATE TABLE `cnf_user_access_profile` (
  `id_user` BIGINT NOT NULL PRIMARY KEY,
  `id_profile` INT NOT NULL,
  `rule_new` INT NOT NULL DEFAULT 1,
  `rule_save` INT NOT NULL DEFAULT 1,
  `rule_delete` INT NOT NULL DEFAULT 1,
  `rule_search` INT NOT NULL DEFAULT 1,
  `rule_print` INT NOT NULL DEFAULT 1,
  `rule_default` INT NOT NULL DEFAULT 1,
  `rule_mov_include` INT NOT NULL DEFAULT 1,
  `rule_mov_remove` INT NOT NULL DEFAULT 1,
  `rule_mov_replace` INT NOT NULL DEFAULT 1,
  `dt_cadastro` DATETIME NULL,
  `id_usuario` INT NULL,
  `dt_ultima_movimentacao` DATETIME NULL
);

-- Commercial service orders, warehouse materials and the grid dialogs
-- Order of the grid columns each user set (Mod_DataGrid.Save_Cnf_User_Display_Index_All_Columns).
CREATE TABLE `cnf_user_display_index` (
  `id_usuario` INT NOT NULL,
  `formulario` VARCHAR(100) NOT NULL,
  `gride` VARCHAR(100) NOT NULL,
  `coluna` VARCHAR(64) NOT NULL,
  `display_index` INT NOT NULL,
  PRIMARY KEY (`id_usuario`, `formulario`, `gride`, `coluna`)
);

-- CALL sql_commercial_service_order('<user>_os', "<criterion on `os`.`col`>"): the session's
-- tmp_<user>_os with the orders of linkcenter (os_*) and their consumer unit (uc_*; uc_id 0 = none).
DELIMITER $$
CREATE PROCEDURE `sql_commercial_service_order`(IN p_tmp VARCHAR(64), IN p_where TEXT)
BEGIN
  SET @lstr_sql = CONCAT('DROP TEMPORARY TABLE IF EXISTS `tmp_', p_tmp, '`');
  PREPARE lstm FROM @lstr_sql; EXECUTE lstm; DEALLOCATE PREPARE lstm;
  SET @lstr_sql = CONCAT('CREATE TEMPORARY TABLE `tmp_', p_tmp, '` AS SELECT ',
    'os.`id` AS `os_id`, os.`protocolo` AS `os_protocolo`, os.`sub_protocolo` AS `os_sub_protocolo`, ',
    'os.`servico` AS `os_servico`, os.`dt_abertura` AS `os_dt_abertura`, os.`dt_encerramento` AS `os_dt_encerramento`, ',
    'IFNULL(uc.`id`, 0) AS `uc_id`, uc.`descricao` AS `uc_descricao` ',
    'FROM `linkcenter`.`os` os LEFT JOIN `vw_un_consumidor` uc ON uc.`id` = os.`id_un_consumidor`',
    IF(IFNULL(p_where, '') <> '', CONCAT(' WHERE ', p_where), ''));
  PREPARE lstm FROM @lstr_sql; EXECUTE lstm; DEALLOCATE PREPARE lstm;
END$$

-- CALL sql_material_almox('<user>_mat', '<criterion>'): the session's tmp_<user>_mat with the
-- materials (ma_*) of almox and their family (fa_*).
CREATE PROCEDURE `sql_material_almox`(IN p_tmp VARCHAR(64), IN p_where TEXT)
BEGIN
  SET @lstr_sql = CONCAT('DROP TEMPORARY TABLE IF EXISTS `tmp_', p_tmp, '`');
  PREPARE lstm FROM @lstr_sql; EXECUTE lstm; DEALLOCATE PREPARE lstm;
  SET @lstr_sql = CONCAT('CREATE TEMPORARY TABLE `tmp_', p_tmp, '` AS SELECT ',
    'ma.`id` AS `ma_id`, ma.`descricao` AS `ma_descricao`, ma.`unidade` AS `ma_unidade`, ',
    'fa.`id` AS `fa_id`, fa.`descricao` AS `fa_descricao` ',
    'FROM `almox`.`material` ma LEFT JOIN `almox`.`familia` fa ON fa.`id` = ma.`id_familia`',
    IF(IFNULL(p_where, '') <> '', CONCAT(' WHERE ', p_where), ''));
  PREPARE lstm FROM @lstr_sql; EXECUTE lstm; DEALLOCATE PREPARE lstm;
END$$
DELIMITER ;

-- Rede: De-Para de unidades transformadoras e transferências entre pontos notáveis
CREATE TABLE `regiao` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `sigla` VARCHAR(20) NOT NULL DEFAULT '',
  `descricao` VARCHAR(100) NOT NULL DEFAULT ''
);

CREATE TABLE `subestacao` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `sigla` VARCHAR(20) NOT NULL DEFAULT '',
  `descricao` VARCHAR(100) NOT NULL DEFAULT ''
);

CREATE TABLE `alimentador` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `sigla` VARCHAR(20) NOT NULL DEFAULT '',
  `descricao` VARCHAR(100) NOT NULL DEFAULT ''
);

CREATE TABLE `ponto_notavel` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `sigla` VARCHAR(50) NOT NULL DEFAULT '',
  `descricao` VARCHAR(100) NOT NULL DEFAULT '',
  `id_regiao` BIGINT NULL,
  `dt_instalacao` DATETIME NULL
);

CREATE VIEW `vw_ponto_notavel` AS
  SELECT p.*, r.`sigla` AS `sg_regiao`, r.`descricao` AS `ds_regiao`
    FROM `ponto_notavel` p LEFT JOIN `regiao` r ON r.`id` = p.`id_regiao`;

-- O De-Para troca os códigos em duas etapas (novo código + "#"), por isso `instalacao` é única.
CREATE TABLE `un_transformador` (
  `id` BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `instalacao` VARCHAR(50) NOT NULL UNIQUE,
  `descricao` VARCHAR(100) NOT NULL DEFAULT '',
  `ctrl_upd` INT NOT NULL DEFAULT 0
);

-- Chave que protege a unidade transformadora (`id_un_transformador`).
CREATE TABLE `un_seccionador` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `instalacao` VARCHAR(50) NOT NULL DEFAULT '',
  `descricao` VARCHAR(100) NOT NULL DEFAULT '',
  `id_un_transformador` BIGINT NULL,
  `in_un_transformador` VARCHAR(50) NULL,
  `ctrl_upd` INT NOT NULL DEFAULT 0
);

CREATE TABLE `eq_transformador` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `id_un_transformador` BIGINT NULL,
  `in_un_transformador` VARCHAR(50) NULL,
  `ctrl_upd` INT NOT NULL DEFAULT 0
);

CREATE TABLE `eq_seccionador` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `id_un_transformador` BIGINT NULL,
  `in_un_transformador` VARCHAR(50) NULL,
  `ctrl_upd` INT NOT NULL DEFAULT 0
);

-- Cargas ligadas a um ponto notável, com o fluxo elétrico que as alimenta.
CREATE TABLE `un_consumidor` (
  `id` BIGINT NOT NULL PRIMARY KEY COMMENT 'U.C.',
  `descricao` VARCHAR(100) NOT NULL DEFAULT '' COMMENT 'Consumidor',
  `id_ponto_notavel` BIGINT NULL,
  `id_subestacao` BIGINT NULL,
  `id_alimentador` BIGINT NULL,
  `id_un_seccionador` BIGINT NULL,
  `id_un_transformador` BIGINT NULL
);
CREATE TABLE `ponto_iluminacao` LIKE `un_consumidor`;
CREATE TABLE `ramal_ligacao` LIKE `un_consumidor`;
CREATE TABLE `un_compensador_reativo` LIKE `un_consumidor`;

-- *_dlo: código de instalação da unidade transformadora de cada registro (atualizado pelo De-Para).
CREATE TABLE `un_consumidor_dlo` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `id_un_transformador` BIGINT NULL,
  `in_un_transformador` VARCHAR(50) NULL,
  `ctrl_upd_dlo` INT NOT NULL DEFAULT 0
);
CREATE TABLE `ponto_iluminacao_dlo` LIKE `un_consumidor_dlo`;
CREATE TABLE `ramal_ligacao_dlo` LIKE `un_consumidor_dlo`;
CREATE TABLE `un_compensador_reativo_dlo` LIKE `un_consumidor_dlo`;

CREATE VIEW `vw_un_consumidor` AS SELECT * FROM `un_consumidor`;
CREATE VIEW `vw_ponto_iluminacao` AS SELECT * FROM `ponto_iluminacao`;
CREATE VIEW `vw_ramal_ligacao` AS SELECT * FROM `ramal_ligacao`;
CREATE VIEW `vw_un_compensador_reativo` AS SELECT * FROM `un_compensador_reativo`;
CREATE VIEW `vw_eq_transformador` AS SELECT * FROM `eq_transformador`;
CREATE VIEW `vw_un_seccionador` AS SELECT * FROM `un_seccionador`;
CREATE VIEW `vw_eq_seccionador` AS SELECT * FROM `eq_seccionador`;

-- Segmentos de rede: ligam dois pontos notáveis (`id_ponto_notavel_1` -> `_2`) e levam o fluxo elétrico
-- (subestação, alimentador, chave e, na baixa tensão, a unidade transformadora).
CREATE TABLE `segmento_media_tensao` (
  `id` BIGINT NOT NULL PRIMARY KEY,
  `id_ponto_notavel_1` BIGINT NULL,
  `id_ponto_notavel_2` BIGINT NULL,
  `id_subestacao` BIGINT NULL,
  `id_alimentador` BIGINT NULL,
  `id_un_seccionador` BIGINT NULL,
  `id_un_transformador` BIGINT NULL
);
CREATE TABLE `segmento_baixa_tensao` LIKE `segmento_media_tensao`;
CREATE TABLE `segmento_baixa_tensao_dlo` LIKE `un_consumidor_dlo`;
CREATE VIEW `vw_segmento_baixa_tensao` AS SELECT * FROM `segmento_baixa_tensao`;

-- network segments and the technical-report check: segment columns, lookups, views and *_dmv tables.
-- The network base tables belong to the network (De-Para) block; IF NOT EXISTS lets its definitions stand.
CREATE TABLE IF NOT EXISTS `ponto_notavel` (`id` BIGINT NOT NULL PRIMARY KEY, `sigla` VARCHAR(50), `descricao` VARCHAR(255));
CREATE TABLE IF NOT EXISTS `segmento_media_tensao` (`id` BIGINT NOT NULL PRIMARY KEY, `id_un_transformador` BIGINT);
CREATE TABLE IF NOT EXISTS `segmento_baixa_tensao` (`id` BIGINT NOT NULL PRIMARY KEY, `id_un_transformador` BIGINT);
-- Lookups of a segment (also offered by Frm_Filters_Result: `ativo` is its "Sel." column).
CREATE TABLE IF NOT EXISTS `tipo_fase_conexao` (`id` BIGINT NOT NULL PRIMARY KEY, `ativo` TINYINT(1) NOT NULL DEFAULT 0, `sigla` VARCHAR(20), `descricao` VARCHAR(255)) COMMENT 'Cadastro de Tipo de Fase de Conexão';
CREATE TABLE IF NOT EXISTS `segmento_condutor` (`id` BIGINT NOT NULL PRIMARY KEY, `ativo` TINYINT(1) NOT NULL DEFAULT 0, `sigla` VARCHAR(20), `descricao` VARCHAR(255)) COMMENT 'Cadastro de Segmento Condutor';
-- A segment runs from point 1 (fonte, f_ coordinates) to point 2 (carga, s_ coordinates).
ALTER TABLE `segmento_media_tensao`
  ADD COLUMN IF NOT EXISTS `id_ponto_notavel_1` BIGINT, ADD COLUMN IF NOT EXISTS `id_ponto_notavel_2` BIGINT,
  ADD COLUMN IF NOT EXISTS `f_nox` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `f_noy` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `s_nox` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `s_noy` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `id_tipo_fase_conexao` BIGINT, ADD COLUMN IF NOT EXISTS `id_segmento_condutor` BIGINT,
  ADD COLUMN IF NOT EXISTS `id_material_almox_fase` BIGINT, ADD COLUMN IF NOT EXISTS `id_material_almox_neutro` BIGINT,
  ADD COLUMN IF NOT EXISTS `vl_comprimento` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `vl_total_comprimento` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `vl_comprimento_extra` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `vl_total_kg_fase` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `vl_total_kg_neutro` DECIMAL(14,3);
ALTER TABLE `segmento_baixa_tensao`
  ADD COLUMN IF NOT EXISTS `id_ponto_notavel_1` BIGINT, ADD COLUMN IF NOT EXISTS `id_ponto_notavel_2` BIGINT,
  ADD COLUMN IF NOT EXISTS `f_nox` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `f_noy` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `s_nox` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `s_noy` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `id_tipo_fase_conexao` BIGINT, ADD COLUMN IF NOT EXISTS `id_segmento_condutor` BIGINT,
  ADD COLUMN IF NOT EXISTS `id_material_almox_fase` BIGINT, ADD COLUMN IF NOT EXISTS `id_material_almox_neutro` BIGINT,
  ADD COLUMN IF NOT EXISTS `vl_comprimento` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `vl_total_comprimento` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `vl_comprimento_extra` DECIMAL(14,3), ADD COLUMN IF NOT EXISTS `vl_total_kg_fase` DECIMAL(14,3),
  ADD COLUMN IF NOT EXISTS `vl_total_kg_neutro` DECIMAL(14,3);
-- Segment views: the lookups' sigla/descricao as sg_/ds_ twins of their id_ columns. The almox schema is
-- created after this one, so the material names are left empty here.
CREATE OR REPLACE VIEW `vw_segmento_media_tensao` AS
  SELECT s.*, f.`sigla` AS `sg_tipo_fase_conexao`, f.`descricao` AS `ds_tipo_fase_conexao`,
         c.`sigla` AS `sg_segmento_condutor`, c.`descricao` AS `ds_segmento_condutor`,
         CAST(NULL AS CHAR(255)) AS `ds_material_almox_fase`, CAST(NULL AS CHAR(255)) AS `ds_material_almox_neutro`
    FROM `segmento_media_tensao` s LEFT JOIN `tipo_fase_conexao` f ON f.`id` = s.`id_tipo_fase_conexao`
    LEFT JOIN `segmento_condutor` c ON c.`id` = s.`id_segmento_condutor`;
CREATE OR REPLACE VIEW `vw_segmento_baixa_tensao` AS
  SELECT s.*, f.`sigla` AS `sg_tipo_fase_conexao`, f.`descricao` AS `ds_tipo_fase_conexao`,
         c.`sigla` AS `sg_segmento_condutor`, c.`descricao` AS `ds_segmento_condutor`,
         CAST(NULL AS CHAR(255)) AS `ds_material_almox_fase`, CAST(NULL AS CHAR(255)) AS `ds_material_almox_neutro`
    FROM `segmento_baixa_tensao` s LEFT JOIN `tipo_fase_conexao` f ON f.`id` = s.`id_tipo_fase_conexao`
    LEFT JOIN `segmento_condutor` c ON c.`id` = s.`id_segmento_condutor`;
-- Technical report (Frm_Valid_Technical_Opinion): each <B>_dmv holds movements of the records of <B>, whose
-- comment "Cadastro de X" names it; id_<B>_dmv points at the record of <B>.
CREATE TABLE `ponto_notavel_laudo` (`id` BIGINT NOT NULL PRIMARY KEY, `id_material_almox` BIGINT) COMMENT 'Cadastro de Laudo de Ponto Notável';
CREATE TABLE `ponto_notavel_saida` (`id` BIGINT NOT NULL PRIMARY KEY, `id_material_almox` BIGINT) COMMENT 'Cadastro de Saída de Ponto Notável';
CREATE TABLE `ramal_ligacao_laudo` (`id` BIGINT NOT NULL PRIMARY KEY, `id_material_almox` BIGINT) COMMENT 'Cadastro de Laudo de Ramal de Ligação';
CREATE TABLE `ramal_ligacao_saida` (`id` BIGINT NOT NULL PRIMARY KEY, `id_material_almox` BIGINT) COMMENT 'Cadastro de Saída de Ramal de Ligação';
CREATE TABLE `segmento_baixa_tensao_laudo` (`id` BIGINT NOT NULL PRIMARY KEY, `id_material_almox_fase` BIGINT, `id_material_almox_neutro` BIGINT,
  `vl_total_comprimento` DECIMAL(14,3)) COMMENT 'Cadastro de Laudo de Segmento de Baixa Tensão';
CREATE TABLE `segmento_baixa_tensao_saida` LIKE `segmento_baixa_tensao_laudo`;
ALTER TABLE `segmento_baixa_tensao_saida` COMMENT 'Cadastro de Saída de Segmento de Baixa Tensão';
CREATE TABLE `segmento_media_tensao_laudo` LIKE `segmento_baixa_tensao_laudo`;
ALTER TABLE `segmento_media_tensao_laudo` COMMENT 'Cadastro de Laudo de Segmento de Média Tensão';
CREATE TABLE `segmento_media_tensao_saida` LIKE `segmento_baixa_tensao_laudo`;
ALTER TABLE `segmento_media_tensao_saida` COMMENT 'Cadastro de Saída de Segmento de Média Tensão';
CREATE TABLE `ponto_notavel_laudo_dmv` (`id` BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY, `id_ponto_notavel_laudo_dmv` BIGINT,
  `dt_movimento` DATE NOT NULL, `id_tipo_eq_movimento` INT NOT NULL DEFAULT 0, `id_tipo_situacao_dmv` INT NOT NULL DEFAULT 0,
  `id_laudo` BIGINT NULL, `id_laudo_almox` BIGINT NULL, `ctrl_par` INT NOT NULL DEFAULT 0, `id_seq_fatd` BIGINT NULL, KEY (`dt_movimento`));
CREATE TABLE `ponto_notavel_saida_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `ponto_notavel_saida_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_ponto_notavel_saida_dmv` BIGINT;
CREATE TABLE `ramal_ligacao_laudo_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `ramal_ligacao_laudo_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_ramal_ligacao_laudo_dmv` BIGINT;
CREATE TABLE `ramal_ligacao_saida_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `ramal_ligacao_saida_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_ramal_ligacao_saida_dmv` BIGINT;
CREATE TABLE `segmento_baixa_tensao_laudo_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `segmento_baixa_tensao_laudo_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_segmento_baixa_tensao_laudo_dmv` BIGINT;
CREATE TABLE `segmento_baixa_tensao_saida_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `segmento_baixa_tensao_saida_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_segmento_baixa_tensao_saida_dmv` BIGINT;
CREATE TABLE `segmento_media_tensao_laudo_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `segmento_media_tensao_laudo_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_segmento_media_tensao_laudo_dmv` BIGINT;
CREATE TABLE `segmento_media_tensao_saida_dmv` LIKE `ponto_notavel_laudo_dmv`;
ALTER TABLE `segmento_media_tensao_saida_dmv` CHANGE `id_ponto_notavel_laudo_dmv` `id_segmento_media_tensao_saida_dmv` BIGINT;

-- ===================== almox (BD_Almox) and linkcenter (BD_LinkCenter) =====================
CREATE DATABASE `almox` DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE `linkcenter` DEFAULT CHARACTER SET utf8mb4;

-- Commercial service orders, warehouse materials and the grid dialogs
-- Column comments become grid headers.
USE `almox`;
CREATE TABLE `familia` (
  `id` BIGINT NOT NULL PRIMARY KEY COMMENT 'Cód. Família',
  `descricao` VARCHAR(100) NOT NULL DEFAULT '' COMMENT 'Família'
);
CREATE TABLE `material` (
  `id` BIGINT NOT NULL PRIMARY KEY COMMENT 'Código',
  `descricao` VARCHAR(150) NOT NULL DEFAULT '' COMMENT 'Material',
  `unidade` VARCHAR(10) NOT NULL DEFAULT '' COMMENT 'Unidade',
  `id_familia` BIGINT NULL COMMENT 'Família'
);
-- Warehouse requisitions (Mod_Query.Set_Dmv_Requisicao_Almoxarifado) and their items.
CREATE TABLE `saida` (
  `id` BIGINT NOT NULL PRIMARY KEY COMMENT 'Requisição',
  `descricao` VARCHAR(255) NOT NULL DEFAULT '' COMMENT 'Descrição',
  `dt_requisicao` DATETIME NOT NULL COMMENT 'Data Requisição',
  `dt_saida` DATETIME NULL COMMENT 'Data Saída',
  `id_ordem` BIGINT NOT NULL DEFAULT 0 COMMENT 'Cód. Ordem',
  `ordem` VARCHAR(30) NOT NULL DEFAULT '' COMMENT 'Ordem',
  `sub_ordem` VARCHAR(30) NOT NULL DEFAULT '' COMMENT 'Sub-Ordem',
  `tipo_ordem` VARCHAR(10) NOT NULL DEFAULT '' COMMENT 'Tipo'
);
CREATE TABLE `saida_det` (
  `id` BIGINT NOT NULL AUTO_INCREMENT PRIMARY KEY COMMENT 'Item',
  `id_saida` BIGINT NOT NULL COMMENT 'Requisição',
  `id_material` BIGINT NOT NULL COMMENT 'Material',
  `quantidade` DECIMAL(14,3) NOT NULL DEFAULT 0 COMMENT 'Quantidade',
  KEY (`id_saida`)
);

USE `linkcenter`;
CREATE TABLE `os` (
  `id` BIGINT NOT NULL PRIMARY KEY COMMENT 'O.S.',
  `protocolo` BIGINT NOT NULL DEFAULT 0 COMMENT 'Protocolo',
  `sub_protocolo` INT NOT NULL DEFAULT 0 COMMENT 'Sub-Protocolo',
  `servico` VARCHAR(100) NOT NULL DEFAULT '' COMMENT 'Serviço',
  `dt_abertura` DATETIME NOT NULL COMMENT 'Abertura',
  `dt_encerramento` DATETIME NULL COMMENT 'Encerramento',
  `id_un_consumidor` BIGINT NULL COMMENT 'U.C.'
);

-- ===================== the other databases the full backup dumps =====================
-- Frm_BD_Backup_Completo dumps each of these (Integracao and "falcon_audit" beside the company);
-- nothing else here uses them, so they stay empty.
CREATE DATABASE IF NOT EXISTS `arquivamento_eletronico`;
CREATE DATABASE IF NOT EXISTS `nss`;
CREATE DATABASE IF NOT EXISTS `nss_cep`;
CREATE DATABASE IF NOT EXISTS `nss_cbo`;
CREATE DATABASE IF NOT EXISTS `nss_cnae`;
CREATE DATABASE IF NOT EXISTS `nss_dda`;
CREATE DATABASE IF NOT EXISTS `nss_mcpse`;
CREATE DATABASE IF NOT EXISTS `medicao`;
CREATE DATABASE IF NOT EXISTS `bdgd`;
CREATE DATABASE IF NOT EXISTS `falcon_audit`;
