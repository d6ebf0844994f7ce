-- Express: the MariaDB schema (design in SCHEMA.md) with the seed for a first start.
-- Column order matters: several INSERTs of the program give no column list.
-- db_system is the connection's default database (ActConfig.db tb_sys_con.database) and holds
-- the unqualified tables; db_express and db_cures are named in the program's SQL.

CREATE DATABASE IF NOT EXISTS db_system CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS db_express CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
CREATE DATABASE IF NOT EXISTS db_cures CHARACTER SET utf8mb4 COLLATE utf8mb4_general_ci;
SET NAMES utf8mb4 COLLATE utf8mb4_general_ci;

CREATE TABLE db_cures.tb_set_cur (
  id VARCHAR(20) NOT NULL, nama VARCHAR(100) NOT NULL DEFAULT '',
  kurs_bank DOUBLE NOT NULL DEFAULT 0, kurs_pajak DOUBLE NOT NULL DEFAULT 0, active CHAR(1) NOT NULL DEFAULT 'Y',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_express.tb_exp_mst_eks (
  id VARCHAR(20) NOT NULL, no_account VARCHAR(100) NOT NULL DEFAULT '', nama VARCHAR(100) NOT NULL DEFAULT '',
  kontak VARCHAR(100) NOT NULL DEFAULT '', alamat VARCHAR(200) NOT NULL DEFAULT '', kota VARCHAR(100) NOT NULL DEFAULT '',
  provinsi VARCHAR(100) NOT NULL DEFAULT '', negara VARCHAR(100) NOT NULL DEFAULT '', kode_pos VARCHAR(20) NOT NULL DEFAULT '',
  telepon VARCHAR(100) NOT NULL DEFAULT '', fax VARCHAR(100) NOT NULL DEFAULT '', e_mail VARCHAR(1000) NOT NULL DEFAULT '',
  website VARCHAR(1000) NOT NULL DEFAULT '', id_currency VARCHAR(20) NOT NULL DEFAULT '', cara_bayar VARCHAR(100) NOT NULL DEFAULT '',
  active CHAR(1) NOT NULL DEFAULT 'Y',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_express.tb_exp_mst_snd (
  id VARCHAR(20) NOT NULL, nama VARCHAR(100) NOT NULL DEFAULT '', active CHAR(1) NOT NULL DEFAULT 'Y',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_express.tb_exp_mst_des (
  id VARCHAR(20) NOT NULL, destination_code VARCHAR(100) NOT NULL DEFAULT '', nama VARCHAR(100) NOT NULL DEFAULT '',
  kontak VARCHAR(100) NOT NULL DEFAULT '', alamat VARCHAR(200) NOT NULL DEFAULT '', kota VARCHAR(100) NOT NULL DEFAULT '',
  provinsi VARCHAR(100) NOT NULL DEFAULT '', negara VARCHAR(100) NOT NULL DEFAULT '', kode_pos VARCHAR(20) NOT NULL DEFAULT '',
  telepon VARCHAR(100) NOT NULL DEFAULT '', fax VARCHAR(100) NOT NULL DEFAULT '', e_mail VARCHAR(1000) NOT NULL DEFAULT '',
  website VARCHAR(1000) NOT NULL DEFAULT '', id_pengirim VARCHAR(20) NOT NULL DEFAULT '', tipe_layanan VARCHAR(20) NOT NULL DEFAULT '',
  active CHAR(1) NOT NULL DEFAULT 'Y',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_express.tb_exp_trs_eks (
  id_transaksi VARCHAR(20) NOT NULL DEFAULT 'EXP', no_transaksi VARCHAR(20) NOT NULL, tgl_transaksi DATE NOT NULL,
  tipe_layanan VARCHAR(20) NOT NULL DEFAULT '', id_pengirim VARCHAR(20) NOT NULL DEFAULT '', id_penerima VARCHAR(20) NOT NULL DEFAULT '',
  id_ekspedisi VARCHAR(20) NOT NULL DEFAULT '', no_resi VARCHAR(100) NOT NULL DEFAULT '', cara_bayar VARCHAR(100) NOT NULL DEFAULT '',
  jenis_barang VARCHAR(100) NOT NULL DEFAULT '', detail_barang VARCHAR(200) NOT NULL DEFAULT '', jumlah INT NOT NULL DEFAULT 0,
  berat_kg DOUBLE NOT NULL DEFAULT 0, catatan VARCHAR(200) NOT NULL DEFAULT '', status VARCHAR(20) NOT NULL DEFAULT 'Input',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (no_transaksi)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_express.tb_exp_set_gnr (
  origin_code VARCHAR(100) NOT NULL DEFAULT ''
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_sys_cpy (
  id VARCHAR(100) NOT NULL, nama VARCHAR(100) NOT NULL DEFAULT '', kontak VARCHAR(100) NOT NULL DEFAULT '',
  alamat VARCHAR(200) NOT NULL DEFAULT '', kota VARCHAR(100) NOT NULL DEFAULT '', provinsi VARCHAR(100) NOT NULL DEFAULT '',
  negara VARCHAR(100) NOT NULL DEFAULT '', kode_pos VARCHAR(20) NOT NULL DEFAULT '', telepon VARCHAR(100) NOT NULL DEFAULT '',
  fax VARCHAR(100) NOT NULL DEFAULT '', e_mail VARCHAR(1000) NOT NULL DEFAULT '', website VARCHAR(1000) NOT NULL DEFAULT '',
  npwp VARCHAR(100) NOT NULL DEFAULT '', nppkp VARCHAR(100) NOT NULL DEFAULT '', tgl_pkp DATE NOT NULL, logo MEDIUMBLOB NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_sys_usr_grp (
  id VARCHAR(20) NOT NULL, nama VARCHAR(100) NOT NULL DEFAULT '', active CHAR(1) NOT NULL DEFAULT 'Y',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_sys_usr (
  id VARCHAR(20) NOT NULL, nama VARCHAR(100) NOT NULL DEFAULT '', password VARCHAR(100) NOT NULL DEFAULT '',
  id_group VARCHAR(20) NOT NULL DEFAULT '', active CHAR(1) NOT NULL DEFAULT 'Y',
  input_by VARCHAR(20) NOT NULL DEFAULT '', input_at DATETIME NULL, update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_sys_sfr_tab (
  id VARCHAR(20) NOT NULL, nama VARCHAR(100) NOT NULL DEFAULT '', id_software VARCHAR(20) NOT NULL DEFAULT '',
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_sys_sfr_mdl (
  id VARCHAR(20) NOT NULL, id_tab VARCHAR(20) NOT NULL DEFAULT '', nama VARCHAR(100) NOT NULL DEFAULT '',
  cmd_1 VARCHAR(50) NOT NULL DEFAULT '', cmd_2 VARCHAR(50) NOT NULL DEFAULT '', cmd_3 VARCHAR(50) NOT NULL DEFAULT '',
  cmd_4 VARCHAR(50) NOT NULL DEFAULT '', cmd_5 VARCHAR(50) NOT NULL DEFAULT '', cmd_6 VARCHAR(50) NOT NULL DEFAULT '',
  cmd_7 VARCHAR(50) NOT NULL DEFAULT '', cmd_8 VARCHAR(50) NOT NULL DEFAULT '', cmd_9 VARCHAR(50) NOT NULL DEFAULT '',
  cmd_10 VARCHAR(50) NOT NULL DEFAULT '',
  PRIMARY KEY (id)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_set_oto (
  id_group VARCHAR(20) NOT NULL, id_software VARCHAR(20) NOT NULL, id_module VARCHAR(20) NOT NULL,
  cmd_1 CHAR(1) NOT NULL DEFAULT 'N', cmd_2 CHAR(1) NOT NULL DEFAULT 'N', cmd_3 CHAR(1) NOT NULL DEFAULT 'N',
  cmd_4 CHAR(1) NOT NULL DEFAULT 'N', cmd_5 CHAR(1) NOT NULL DEFAULT 'N', cmd_6 CHAR(1) NOT NULL DEFAULT 'N',
  cmd_7 CHAR(1) NOT NULL DEFAULT 'N', cmd_8 CHAR(1) NOT NULL DEFAULT 'N', cmd_9 CHAR(1) NOT NULL DEFAULT 'N',
  cmd_10 CHAR(1) NOT NULL DEFAULT 'N', update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id_group, id_software, id_module)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_set_oto_tab (
  id_group VARCHAR(20) NOT NULL, id_software VARCHAR(20) NOT NULL, id_tab VARCHAR(20) NOT NULL,
  update_by VARCHAR(20) NOT NULL DEFAULT '', update_at DATETIME NULL,
  PRIMARY KEY (id_group, id_software, id_tab)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

CREATE TABLE db_system.tb_set_loc (
  kota VARCHAR(100) NOT NULL, provinsi VARCHAR(100) NOT NULL DEFAULT '', negara VARCHAR(100) NOT NULL DEFAULT '',
  PRIMARY KEY (kota)
) DEFAULT CHARSET=utf8mb4 COLLATE=utf8mb4_general_ci;

-- Seed for a first start.
INSERT INTO db_system.tb_sys_cpy VALUES ('001', 'Express Courier', '', '', '', '', '', '', '', '', '', '', '', '', '2000-01-01', NULL);
INSERT INTO db_express.tb_exp_set_gnr VALUES ('');
INSERT INTO db_cures.tb_set_cur VALUES ('IDR', 'Rupiah', 1, 1, 'Y', 'ADMIN', NOW(), 'ADMIN', NOW());

INSERT INTO db_system.tb_sys_sfr_tab VALUES ('EXP.01', 'Sistem', 'EXP'), ('EXP.02', 'Pengiriman', 'EXP');
INSERT INTO db_system.tb_sys_sfr_mdl VALUES
  ('EXP.01.007', 'EXP.01', 'Group Pengguna', 'Baru', 'Ubah', 'Hapus', 'Otorisasi', 'Cetak', '', '', '', '', ''),
  ('EXP.01.008', 'EXP.01', 'Pengguna', 'Baru', 'Ubah', 'Hapus', 'Cetak', '', '', '', '', '', ''),
  ('EXP.02.001', 'EXP.02', 'Ekspedisi', 'Baru', 'Ubah', 'Hapus', 'Cetak', '', '', '', '', '', ''),
  ('EXP.02.002', 'EXP.02', 'Mata Uang', 'Baru', 'Ubah', 'Hapus', 'Cetak', '', '', '', '', '', ''),
  ('EXP.02.003', 'EXP.02', 'Pengirim', 'Baru', 'Ubah', 'Hapus', 'Cetak', 'Cetak Label', '', '', '', '', ''),
  ('EXP.02.004', 'EXP.02', 'Kontak', 'Baru', 'Ubah', 'Hapus', 'Cetak', 'Cetak Label', '', '', '', '', ''),
  ('EXP.02.005', 'EXP.02', 'Pengiriman Barang', 'Baru', 'Ubah', 'Hapus', 'Cetak Formulir', 'Cetak Label', 'Cetak Amplop', '', '', '', '');

-- The administrator: every command of every module, and both tabs.
INSERT INTO db_system.tb_sys_usr_grp VALUES ('ADMIN', 'Administrator', 'Y', 'ADMIN', NOW(), 'ADMIN', NOW());
INSERT INTO db_system.tb_sys_usr VALUES ('ADMIN', 'Administrator', 'admin', 'ADMIN', 'Y', 'ADMIN', NOW(), 'ADMIN', NOW());
INSERT INTO db_system.tb_set_oto
  SELECT 'ADMIN', T.id_software, M.id,
    IF(M.cmd_1 <> '', 'Y', 'N'), IF(M.cmd_2 <> '', 'Y', 'N'), IF(M.cmd_3 <> '', 'Y', 'N'), IF(M.cmd_4 <> '', 'Y', 'N'),
    IF(M.cmd_5 <> '', 'Y', 'N'), IF(M.cmd_6 <> '', 'Y', 'N'), IF(M.cmd_7 <> '', 'Y', 'N'), IF(M.cmd_8 <> '', 'Y', 'N'),
    IF(M.cmd_9 <> '', 'Y', 'N'), IF(M.cmd_10 <> '', 'Y', 'N'), 'ADMIN', NOW()
  FROM db_system.tb_sys_sfr_mdl M INNER JOIN db_system.tb_sys_sfr_tab T ON M.id_tab = T.id;
INSERT INTO db_system.tb_set_oto_tab SELECT 'ADMIN', id_software, id, 'ADMIN', NOW() FROM db_system.tb_sys_sfr_tab;
