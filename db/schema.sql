DROP DATABASE IF EXISTS veiculos;
CREATE DATABASE veiculos;
USE veiculos;
CREATE TABLE configuracoes (nome VARCHAR(100) PRIMARY KEY, valor VARCHAR(255));
-- Modulos.classPrincipal: GravaRastreamento's tracking rows; frmJustificativa's justifications
CREATE TABLE rastreamento (id INT AUTO_INCREMENT PRIMARY KEY, id_usuario INT, nome_usuario VARCHAR(100), data_hora DATETIME, computador VARCHAR(100), operacao TEXT);
CREATE TABLE vida_justificativa (id INT AUTO_INCREMENT PRIMARY KEY, ano_mes INT, justificativa TEXT, id_usuario INT, nome_usuario VARCHAR(100), data_hora_usuario DATETIME);
-- nss: the users (classPrincipal.usuario)
DROP DATABASE IF EXISTS nss;
CREATE DATABASE nss;
CREATE TABLE nss.usuario (id INT AUTO_INCREMENT PRIMARY KEY, nome VARCHAR(100), login VARCHAR(50), senha VARCHAR(100), perfil_menus INT DEFAULT 0);
