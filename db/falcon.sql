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
  `id` BIGINT NOT NULL PRIMARY KEY,
  `descricao` VARCHAR(100) NOT NULL DEFAULT '',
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

-- ===================== almox (BD_Almox) and linkcenter (BD_LinkCenter) =====================
CREATE DATABASE `almox` DEFAULT CHARACTER SET utf8mb4;
CREATE DATABASE `linkcenter` DEFAULT CHARACTER SET utf8mb4;
