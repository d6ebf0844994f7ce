-- The local store ActConfig.db beside the program (made from this file by the build with sqlite3).
-- tb_sys_con: the MariaDB connection (db/setup.sh makes this login). tb_sys_rem: the remembered
-- login; tb_sys_prn: the print setup. Login_class and Printer_class write their one row (DELETE, INSERT).
CREATE TABLE tb_sys_con (server TEXT NOT NULL DEFAULT '', database TEXT NOT NULL DEFAULT '', user_id TEXT NOT NULL DEFAULT '', password TEXT NOT NULL DEFAULT '');
INSERT INTO tb_sys_con VALUES ('127.0.0.1', 'db_system', 'express', 'express');
CREATE TABLE tb_sys_rem (id TEXT NOT NULL DEFAULT '', password TEXT NOT NULL DEFAULT '', remember TEXT NOT NULL DEFAULT 'N');
CREATE TABLE tb_sys_prn (printer TEXT NOT NULL DEFAULT '', paper TEXT NOT NULL DEFAULT '');
