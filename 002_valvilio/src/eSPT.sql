-- The eSPT database: every table the program uses, in the column order its positional reads and
-- unnamed INSERTs need, and the reference rows its calculations and checks read. The build makes
-- eSPT.mdb beside valvilio.exe from this script with the sqlite3 command. Types are INTEGER,
-- DOUBLE and TEXT only, as Mono.Data.Sqlite reads them the way the code expects.
CREATE TABLE db_info (
  version TEXT
);
CREATE TABLE db_user (
  username TEXT,
  password TEXT
);
CREATE TABLE dat_profile (
  npwp TEXT,
  kpp TEXT,
  cabang TEXT,
  nama TEXT,
  alamat TEXT,
  telp TEXT,
  email TEXT
);
CREATE TABLE ref_ptkp (
  ptkp DOUBLE,
  plus DOUBLE,
  awal INTEGER NOT NULL UNIQUE,
  akhir INTEGER
);
CREATE TABLE ref_lapisUpah (
  ID INTEGER PRIMARY KEY AUTOINCREMENT,
  lapis1 DOUBLE,
  lapis2 DOUBLE,
  lapis3 DOUBLE,
  tahun_awal INTEGER,
  tahun_akhir INTEGER
);
CREATE TABLE ref_lapisps17 (
  l0 DOUBLE,
  l1 DOUBLE,
  l2 DOUBLE,
  l3 DOUBLE,
  l4 DOUBLE
);
CREATE TABLE ref_lapisps21 (
  l0 DOUBLE,
  l1 DOUBLE,
  l2 DOUBLE,
  l3 DOUBLE,
  l4 DOUBLE
);
CREATE TABLE ref_tarifpph (
  pasal TEXT NOT NULL,
  lapis INTEGER NOT NULL,
  tarif INTEGER,
  PRIMARY KEY (pasal, lapis)
);
CREATE TABLE ref_tarifjab (
  tarif INTEGER,
  tarifpen INTEGER,
  maxi INTEGER,
  maxpen INTEGER
) STRICT;
CREATE TABLE ref_tarif401_02 (
  val_limit DOUBLE,
  val_persen INTEGER
);
CREATE TABLE ref_tarif402_01 (
  val_lower INTEGER,
  val_upper INTEGER,
  val_gol1 INTEGER,
  val_gol2 INTEGER
);
CREATE TABLE ref_kodeobj (
  kode TEXT PRIMARY KEY,
  jenis TEXT
);
CREATE TABLE ref_kpp (
  kode TEXT PRIMARY KEY,
  nama TEXT,
  alamat TEXT
);
CREATE TABLE ref_kodeneg (
  kode TEXT PRIMARY KEY,
  negara TEXT,
  p3b TEXT
);
CREATE TABLE ref_nomorbp (
  jenis TEXT PRIMARY KEY,
  kode TEXT,
  nomor INTEGER
);
CREATE TABLE dat_spt (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  col3 TEXT,
  b1_4 INTEGER,
  b1_5 DOUBLE,
  b1_6 DOUBLE,
  b2_4 INTEGER,
  b2_5 DOUBLE,
  b2_6 DOUBLE,
  b3_4 INTEGER,
  b3_5 DOUBLE,
  b3_6 DOUBLE,
  b4a_4 INTEGER,
  b4a_5 DOUBLE,
  b4a_6 DOUBLE,
  b4b_4 INTEGER,
  b4b_5 DOUBLE,
  b4b_6 DOUBLE,
  b4c_4 INTEGER,
  b4c_5 DOUBLE,
  b4c_6 DOUBLE,
  b4d_4 INTEGER,
  b4d_5 DOUBLE,
  b4d_6 DOUBLE,
  b4e_4 INTEGER,
  b4e_5 DOUBLE,
  b4e_6 DOUBLE,
  b4f_4 INTEGER,
  b4f_5 DOUBLE,
  b4f_6 DOUBLE,
  b5_4 INTEGER,
  b5_5 DOUBLE,
  b5_6 DOUBLE,
  b6_4 INTEGER,
  b6_5 DOUBLE,
  b6_6 DOUBLE,
  b7_4 INTEGER,
  b7_5 DOUBLE,
  b7_6 DOUBLE,
  b8_4 INTEGER,
  b8_5 DOUBLE,
  b8_6 DOUBLE,
  b9_4 INTEGER,
  b9_5 DOUBLE,
  b9_6 DOUBLE,
  b10_4 INTEGER,
  b10_5 DOUBLE,
  b10_6 DOUBLE,
  b11_4 INTEGER,
  b11_5 DOUBLE,
  b11_6 DOUBLE,
  b12 DOUBLE,
  b13m1 TEXT,
  b13m2 TEXT,
  b13m3 TEXT,
  b13m4 TEXT,
  b13m5 TEXT,
  b13m6 TEXT,
  b13m7 TEXT,
  b13m8 TEXT,
  b13m9 TEXT,
  b13m10 TEXT,
  b13m11 TEXT,
  b13m12 TEXT,
  b13y TEXT,
  b13 DOUBLE,
  b14 DOUBLE,
  b15 DOUBLE,
  b16 DOUBLE,
  b17 DOUBLE,
  b18m INTEGER,
  b18y TEXT,
  c1_4 INTEGER,
  c1_5 DOUBLE,
  c1_6 DOUBLE,
  c2_4 INTEGER,
  c2_5 DOUBLE,
  c2_6 DOUBLE,
  c3_4 INTEGER,
  c3_5 DOUBLE,
  c3_6 DOUBLE,
  c4_4 INTEGER,
  c4_5 DOUBLE,
  c4_6 DOUBLE,
  c5_4 INTEGER,
  c5_5 DOUBLE,
  c5_6 DOUBLE,
  d1c TEXT,
  d1n TEXT,
  d2c TEXT,
  d2n TEXT,
  d3c TEXT,
  d3n TEXT,
  d4c TEXT,
  d4n TEXT,
  d5c TEXT,
  d5n TEXT,
  d6c TEXT,
  d7c TEXT,
  d7n TEXT,
  d8c TEXT,
  e1 TEXT,
  e2 TEXT,
  e3 TEXT,
  e4 TEXT,
  e5 TEXT,
  PRIMARY KEY (masa, tahun, pembetulan)
);
CREATE TABLE dat_1721i_header (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  jumlah_b INTEGER,
  bruto_b DOUBLE,
  pen_jumlah_b INTEGER,
  pen_bruto_b DOUBLE,
  PRIMARY KEY (masa, tahun, pembetulan)
);
CREATE TABLE dat_1721i_year (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  jumlah_b INTEGER,
  bruto_b DOUBLE,
  PRIMARY KEY (masa, tahun, pembetulan)
);
CREATE TABLE dat_1721i_detail (
  masa INTEGER,
  tahun INTEGER,
  pembetulan INTEGER,
  npwp TEXT,
  nama TEXT,
  kode_pajak TEXT,
  jml_bruto DOUBLE,
  jml_pph DOUBLE,
  kode_negara TEXT
);
CREATE TABLE dat_1721a1 (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  nomor_bp TEXT NOT NULL,
  masa_perolehan1 INTEGER,
  masa_perolehan2 INTEGER,
  npwp TEXT,
  nik TEXT,
  nama TEXT,
  alamat TEXT,
  sex TEXT,
  status_ptkp TEXT,
  jml_tanggung INTEGER,
  nm_jabatan TEXT,
  wp_ln TEXT,
  kode_negara TEXT,
  kode_pajak TEXT,
  jml_1 DOUBLE,
  jml_2 DOUBLE,
  jml_3 DOUBLE,
  jml_4 DOUBLE,
  jml_5 DOUBLE,
  jml_6 DOUBLE,
  jml_7 DOUBLE,
  jml_8 DOUBLE,
  jml_9 DOUBLE,
  jml_10 DOUBLE,
  jml_11 DOUBLE,
  jml_12 DOUBLE,
  jml_13 DOUBLE,
  jml_14 DOUBLE,
  jml_15 DOUBLE,
  jml_16 DOUBLE,
  jml_17 DOUBLE,
  jml_18 DOUBLE,
  jml_19 DOUBLE,
  jml_20 DOUBLE,
  status_pindah TEXT,
  npwp_pot TEXT,
  nama_pot TEXT,
  tanggal_bp TEXT,
  PRIMARY KEY (masa, tahun, pembetulan, nomor_bp)
);
CREATE TABLE dat_1721a2 (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  nomor_bp TEXT NOT NULL,
  masa_perolehan1 INTEGER,
  masa_perolehan2 INTEGER,
  npwp TEXT,
  nip TEXT,
  nama TEXT,
  pangkat TEXT,
  golongan TEXT,
  alamat TEXT,
  sex TEXT,
  nik TEXT,
  status_ptkp TEXT,
  jml_tanggung INTEGER,
  nm_jabatan TEXT,
  kode_pajak TEXT,
  jml_1 DOUBLE,
  jml_2 DOUBLE,
  jml_3 DOUBLE,
  jml_4 DOUBLE,
  jml_5 DOUBLE,
  jml_6 DOUBLE,
  jml_7 DOUBLE,
  jml_8 DOUBLE,
  jml_9 DOUBLE,
  jml_10 DOUBLE,
  jml_11 DOUBLE,
  jml_12 DOUBLE,
  jml_13 DOUBLE,
  jml_14 DOUBLE,
  jml_15 DOUBLE,
  jml_16 DOUBLE,
  jml_17 DOUBLE,
  jml_18 DOUBLE,
  jml_19 DOUBLE,
  jml_20 DOUBLE,
  jml_21 DOUBLE,
  jml_22 DOUBLE,
  jml_23 DOUBLE,
  jml_23a DOUBLE,
  jml_23b DOUBLE,
  status_pindah TEXT,
  npwp_pot TEXT,
  nama_pot TEXT,
  tanggal_bp TEXT,
  pot_badan TEXT,
  nip_pot TEXT,
  PRIMARY KEY (masa, tahun, pembetulan, nomor_bp)
);
CREATE TABLE dat_1721vi (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  nomor_bp TEXT NOT NULL,
  npwp TEXT,
  nik TEXT,
  nama TEXT,
  alamat TEXT,
  wp_ln TEXT,
  kode_negara TEXT,
  kode_pajak TEXT,
  jml_bruto DOUBLE,
  dpp DOUBLE,
  non_npwp TEXT,
  tarif DOUBLE,
  jml_pph DOUBLE,
  npwp_pot TEXT,
  nama_pot TEXT,
  tanggal_bp TEXT,
  PRIMARY KEY (masa, tahun, pembetulan, nomor_bp)
);
CREATE TABLE dat_1721vii (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  nomor_bp TEXT NOT NULL,
  npwp TEXT,
  nik TEXT,
  nama TEXT,
  alamat TEXT,
  kode_pajak TEXT,
  jml_bruto DOUBLE,
  tarif DOUBLE,
  jml_pph DOUBLE,
  npwp_pot TEXT,
  nama_pot TEXT,
  tanggal_bp TEXT,
  PRIMARY KEY (masa, tahun, pembetulan, nomor_bp)
);
CREATE TABLE dat_1721iv (
  masa INTEGER,
  tahun INTEGER,
  pembetulan INTEGER,
  kjs TEXT,
  nomor TEXT,
  tanggal TEXT,
  keterangan TEXT,
  jumlah DOUBLE,
  npwp TEXT
);
CREATE TABLE dat_1721v (
  masa INTEGER NOT NULL,
  tahun INTEGER NOT NULL,
  pembetulan INTEGER NOT NULL,
  biaya1 DOUBLE,
  biaya2 DOUBLE,
  biaya3 DOUBLE,
  biaya4 DOUBLE,
  biaya5 DOUBLE,
  biaya6 DOUBLE,
  biaya7 DOUBLE,
  biaya8 DOUBLE,
  biaya9 DOUBLE,
  biaya10 DOUBLE,
  PRIMARY KEY (masa, tahun, pembetulan)
);
CREATE TABLE ref_kodessp (
  kode TEXT PRIMARY KEY,
  nama TEXT
);
CREATE TABLE ref_jabatan (
  kode TEXT PRIMARY KEY,
  nama TEXT
);
CREATE TABLE ref_golpat (
  kode TEXT PRIMARY KEY,
  nama TEXT
);
-- The recipient columns of dat_1721vi.
CREATE TABLE ref_partner (
  npwp TEXT NOT NULL,
  nik TEXT,
  nama TEXT NOT NULL,
  alamat TEXT,
  wp_ln TEXT,
  kode_negara TEXT,
  PRIMARY KEY (npwp, nama)
);
-- The employee columns of dat_1721a1.
CREATE TABLE ref_pegawaia1 (
  npwp TEXT NOT NULL,
  nik TEXT,
  nama TEXT NOT NULL,
  alamat TEXT,
  sex TEXT,
  status_ptkp TEXT,
  jml_tanggung INTEGER,
  nm_jabatan TEXT,
  wp_ln TEXT,
  kode_negara TEXT,
  PRIMARY KEY (npwp, nama)
);
-- The employee columns of dat_1721a2.
CREATE TABLE ref_pegawaia2 (
  npwp TEXT NOT NULL,
  nip TEXT PRIMARY KEY,
  nama TEXT NOT NULL,
  pangkat TEXT,
  golongan TEXT,
  alamat TEXT,
  sex TEXT,
  nik TEXT,
  status_ptkp TEXT,
  jml_tanggung INTEGER,
  nm_jabatan TEXT
);

-- Reference data.
INSERT INTO db_info VALUES ('2.5.0.0');
INSERT INTO db_user VALUES ('admin', 'admin');
-- PTKP (UU 36/2008, PMK 162/PMK.011/2012, PMK 122/PMK.010/2015, PMK 101/PMK.010/2016).
INSERT INTO ref_ptkp VALUES (15840000, 1320000, 2009, 2012);
INSERT INTO ref_ptkp VALUES (24300000, 2025000, 2013, 2014);
INSERT INTO ref_ptkp VALUES (36000000, 3000000, 2015, 2015);
INSERT INTO ref_ptkp VALUES (54000000, 4500000, 2016, 2030);
-- Daily-wage limits for 21-100-03: per day, per month, and the month total above which the
-- yearly rule applies.
INSERT INTO ref_lapisUpah (lapis1, lapis2, lapis3, tahun_awal, tahun_akhir) VALUES (200000, 2025000, 10000000, 2013, 2015);
INSERT INTO ref_lapisUpah (lapis1, lapis2, lapis3, tahun_awal, tahun_akhir) VALUES (450000, 4500000, 10200000, 2016, 2030);
-- Pasal 17 brackets from 2022 (UU 7/2021), as mdlRetrieve's comment works them through.
INSERT INTO ref_lapisps17 VALUES (0, 60000000, 250000000, 500000000, 5000000000);
INSERT INTO ref_tarifpph VALUES ('17', 1, 5);
INSERT INTO ref_tarifpph VALUES ('17', 2, 15);
INSERT INTO ref_tarifpph VALUES ('17', 3, 25);
INSERT INTO ref_tarifpph VALUES ('17', 4, 30);
INSERT INTO ref_tarifpph VALUES ('17', 5, 35);
-- Pesangon (PP 68/2009): 0% to 50M, 5% to 100M, 15% to 500M, 25% above.
INSERT INTO ref_lapisps21 VALUES (0, 50000000, 100000000, 500000000, 500000000);
INSERT INTO ref_tarifpph VALUES ('21', 1, 0);
INSERT INTO ref_tarifpph VALUES ('21', 2, 5);
INSERT INTO ref_tarifpph VALUES ('21', 3, 15);
INSERT INTO ref_tarifpph VALUES ('21', 4, 25);
INSERT INTO ref_tarifpph VALUES ('21', 5, 25);
-- Biaya jabatan and biaya pensiun: 5%, at most 6,000,000 and 2,400,000 a year (PMK 250/PMK.03/2008).
INSERT INTO ref_tarifjab VALUES (5, 5, 6000000, 2400000);
-- Manfaat pensiun, THT, JHT paid at once (PP 68/2009): 5% above 50,000,000.
INSERT INTO ref_tarif401_02 VALUES (50000000, 5);
-- Imbalan PNS (PP 80/2010): golongan III (val_gol1) at 5% (val_lower), golongan IV (val_gol2)
-- at 15% (val_upper); golongan I and II at 0%.
INSERT INTO ref_tarif402_01 VALUES (5, 15, 3, 4);
INSERT INTO ref_nomorbp VALUES ('1721-A1', '1.1', 1);
INSERT INTO ref_nomorbp VALUES ('1721-A2', '1.2', 1);
INSERT INTO ref_nomorbp VALUES ('1721-VI', '1.3', 1);
INSERT INTO ref_nomorbp VALUES ('1721-VII', '1.4', 1);
-- Kode objek pajak (PER-14/PJ/2013).
INSERT INTO ref_kodeobj VALUES ('21-100-01', 'Penghasilan yang Diterima atau Diperoleh Pegawai Tetap');
INSERT INTO ref_kodeobj VALUES ('21-100-02', 'Penghasilan yang Diterima atau Diperoleh Penerima Pensiun Secara Teratur');
INSERT INTO ref_kodeobj VALUES ('21-100-03', 'Upah Pegawai Tidak Tetap atau Tenaga Kerja Lepas');
INSERT INTO ref_kodeobj VALUES ('21-100-04', 'Imbalan kepada Distributor Multi Level Marketing (MLM)');
INSERT INTO ref_kodeobj VALUES ('21-100-05', 'Imbalan kepada Petugas Dinas Luar Asuransi');
INSERT INTO ref_kodeobj VALUES ('21-100-06', 'Imbalan kepada Penjaja Barang Dagangan');
INSERT INTO ref_kodeobj VALUES ('21-100-07', 'Imbalan kepada Tenaga Ahli');
INSERT INTO ref_kodeobj VALUES ('21-100-08', 'Imbalan kepada Bukan Pegawai yang Menerima Imbalan yang Bersifat Berkesinambungan');
INSERT INTO ref_kodeobj VALUES ('21-100-09', 'Imbalan kepada Bukan Pegawai yang Menerima Imbalan yang Tidak Bersifat Berkesinambungan');
INSERT INTO ref_kodeobj VALUES ('21-100-10', 'Honorarium atau Imbalan kepada Anggota Dewan Komisaris atau Dewan Pengawas yang tidak Merangkap sebagai Pegawai Tetap');
INSERT INTO ref_kodeobj VALUES ('21-100-11', 'Jasa Produksi, Tantiem, Bonus atau Imbalan kepada Mantan Pegawai');
INSERT INTO ref_kodeobj VALUES ('21-100-12', 'Penarikan Dana Pensiun oleh Pegawai');
INSERT INTO ref_kodeobj VALUES ('21-100-13', 'Imbalan kepada Peserta Kegiatan');
INSERT INTO ref_kodeobj VALUES ('21-100-99', 'Objek PPh Pasal 21 Tidak Final Lainnya');
INSERT INTO ref_kodeobj VALUES ('21-401-01', 'Uang Pesangon yang Dibayarkan Sekaligus');
INSERT INTO ref_kodeobj VALUES ('21-401-02', 'Uang Manfaat Pensiun, Tunjangan Hari Tua, atau Jaminan Hari Tua yang Dibayarkan Sekaligus');
INSERT INTO ref_kodeobj VALUES ('21-402-01', 'Honor dan Imbalan Lain yang Dibebankan kepada APBN atau APBD yang Diterima oleh PNS, Anggota TNI/POLRI, Pejabat Negara dan Pensiunannya');
INSERT INTO ref_kodeobj VALUES ('21-499-99', 'Objek PPh Pasal 21 Final Lainnya');
INSERT INTO ref_kodeobj VALUES ('27-100-99', 'Imbalan sehubungan dengan jasa, pekerjaan dan kegiatan, hadiah dan penghargaan, pensiun dan pembayaran berkala lainnya yang dipotong PPh Pasal 26');
-- Kode KPP: '000' stands for the all-zero NPWP and is hidden from the editor; the offices are
-- entered through Referensi > Kode > Kode KPP.
INSERT INTO ref_kpp VALUES ('000', '-', '-');
-- Kode negara (ISO 3166 alpha-3); p3b Y where Indonesia has a tax treaty.
INSERT INTO ref_kodeneg VALUES ('AUS', 'Australia', 'Y');
INSERT INTO ref_kodeneg VALUES ('CHN', 'Republik Rakyat Tiongkok', 'Y');
INSERT INTO ref_kodeneg VALUES ('JPN', 'Jepang', 'Y');
INSERT INTO ref_kodeneg VALUES ('KOR', 'Korea Selatan', 'Y');
INSERT INTO ref_kodeneg VALUES ('MYS', 'Malaysia', 'Y');
INSERT INTO ref_kodeneg VALUES ('NLD', 'Belanda', 'Y');
INSERT INTO ref_kodeneg VALUES ('SGP', 'Singapura', 'Y');
INSERT INTO ref_kodeneg VALUES ('USA', 'Amerika Serikat', 'Y');
-- Kode SSP: the KJS codes the SSP list is totalled by (frmLaporSpt).
INSERT INTO ref_kodessp VALUES ('100', 'PPh Tidak Final');
INSERT INTO ref_kodessp VALUES ('104', 'PPh Tidak Final');
INSERT INTO ref_kodessp VALUES ('401', 'PPh Final');
INSERT INTO ref_kodessp VALUES ('402', 'PPh Final');
-- Golongan/pangkat PNS.
INSERT INTO ref_golpat VALUES ('I/a', 'Juru Muda');
INSERT INTO ref_golpat VALUES ('I/b', 'Juru Muda Tingkat I');
INSERT INTO ref_golpat VALUES ('I/c', 'Juru');
INSERT INTO ref_golpat VALUES ('I/d', 'Juru Tingkat I');
INSERT INTO ref_golpat VALUES ('II/a', 'Pengatur Muda');
INSERT INTO ref_golpat VALUES ('II/b', 'Pengatur Muda Tingkat I');
INSERT INTO ref_golpat VALUES ('II/c', 'Pengatur');
INSERT INTO ref_golpat VALUES ('II/d', 'Pengatur Tingkat I');
INSERT INTO ref_golpat VALUES ('III/a', 'Penata Muda');
INSERT INTO ref_golpat VALUES ('III/b', 'Penata Muda Tingkat I');
INSERT INTO ref_golpat VALUES ('III/c', 'Penata');
INSERT INTO ref_golpat VALUES ('III/d', 'Penata Tingkat I');
INSERT INTO ref_golpat VALUES ('IV/a', 'Pembina');
INSERT INTO ref_golpat VALUES ('IV/b', 'Pembina Tingkat I');
INSERT INTO ref_golpat VALUES ('IV/c', 'Pembina Utama Muda');
INSERT INTO ref_golpat VALUES ('IV/d', 'Pembina Utama Madya');
INSERT INTO ref_golpat VALUES ('IV/e', 'Pembina Utama');
