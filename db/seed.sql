INSERT INTO configuracoes (nome, valor) VALUES ('ano_mes', '202612');
