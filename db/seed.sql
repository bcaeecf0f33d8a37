INSERT INTO configuracoes (nome, valor) VALUES ('ano_mes', '202612');
INSERT INTO configuracoes (nome, valor) VALUES ('versao_banco', '2');
INSERT INTO nss.usuario (id, nome, login, senha, perfil_menus) VALUES (1, 'Administrador', 'admin', 'admin', 0);
