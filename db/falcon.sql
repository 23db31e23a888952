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

-- ===================== falcon_demo (the company: Integracao.BD_Falcon) =====================
CREATE DATABASE `falcon_demo` DEFAULT CHARACTER SET utf8mb4;
USE `falcon_demo`;

CREATE TABLE `empresa` (
  `id` INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
  `sigla` VARCHAR(20) NOT NULL DEFAULT '',
  `razao_social` VARCHAR(150) NOT NULL DEFAULT '',
  `logotipo` LONGBLOB NULL,
  `logotipo_vertical` LONGBLOB NULL
);
INSERT INTO `empresa` (`id`, `sigla`, `razao_social`) VALUES (1, 'DEMO', 'Distribuidora Demo de Energia');

-- network segments and the technical-report check (issue 8): segment columns, lookups, views and *_dmv tables.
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
  `dt_movimento` DATETIME NOT NULL, `id_tipo_eq_movimento` INT NOT NULL DEFAULT 0, `id_tipo_situacao_dmv` INT NOT NULL DEFAULT 0,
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
