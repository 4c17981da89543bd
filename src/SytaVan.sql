-- Database of SytaVan: applied when the database file does not exist yet.

-- Settings of the programs: program, section, subsection, key; codditt ' ' for every company.
CREATE TABLE regprog (
  codditt   TEXT NOT NULL DEFAULT ' ' COLLATE NOCASE,
  rp_liv1   TEXT NOT NULL COLLATE NOCASE,
  rp_liv2   TEXT NOT NULL COLLATE NOCASE,
  rp_liv3   TEXT NOT NULL COLLATE NOCASE,
  rp_chiave TEXT NOT NULL COLLATE NOCASE,
  rp_valore TEXT,
  PRIMARY KEY (codditt, rp_liv1, rp_liv2, rp_liv3, rp_chiave)
);

-- Transport sheet (FRMMGSCTR) and its lookups.
-- Document headers: the account, its destinations 1 and 2, the invoicing account, carriers 1 and 2.
CREATE TABLE testa (
  codditt TEXT NOT NULL, et_tipork TEXT NOT NULL, et_anno INTEGER NOT NULL, et_serie TEXT NOT NULL, et_numdoc INTEGER NOT NULL,
  et_datdoc DATETIME, et_conto INTEGER DEFAULT 0, et_coddest INTEGER DEFAULT 0, et_coddest2 INTEGER DEFAULT 0,
  et_contfatt INTEGER DEFAULT 0, et_vettor INTEGER DEFAULT 0, et_vettor2 INTEGER DEFAULT 0,
  PRIMARY KEY (codditt, et_tipork, et_anno, et_serie, et_numdoc)
);
-- Transport sheet of a document (one at most): principal (comm), loader (cari), owner (prop),
-- loading (lc) and unloading (ls) places, goods, carrier, who filled it in.
CREATE TABLE schetrasp (
  codditt TEXT NOT NULL, et_tipork TEXT NOT NULL, et_anno INTEGER NOT NULL, et_serie TEXT NOT NULL, et_numdoc INTEGER NOT NULL,
  et_commtipo TEXT, et_commcod INTEGER DEFAULT 0, et_commdest INTEGER DEFAULT 0, et_commrs1 TEXT, et_commrs2 TEXT,
  et_commind TEXT, et_commcap TEXT, et_commcitt TEXT, et_commprov TEXT, et_commstat TEXT, et_commcf TEXT, et_commpi TEXT, et_commtel TEXT, et_commmail TEXT,
  et_caritipo TEXT, et_caricod INTEGER DEFAULT 0, et_caridest INTEGER DEFAULT 0, et_carirs1 TEXT, et_carirs2 TEXT,
  et_cariind TEXT, et_caricap TEXT, et_caricitt TEXT, et_cariprov TEXT, et_caristat TEXT, et_caricf TEXT, et_caripi TEXT, et_caritel TEXT, et_carimail TEXT,
  et_proptipo TEXT, et_propcod INTEGER DEFAULT 0, et_propdest INTEGER DEFAULT 0, et_proprs1 TEXT, et_proprs2 TEXT,
  et_propind TEXT, et_propcap TEXT, et_propcitt TEXT, et_propprov TEXT, et_propstat TEXT, et_propcf TEXT, et_proppi TEXT, et_proptel TEXT, et_propmail TEXT,
  et_lctipo TEXT, et_lcconto INTEGER DEFAULT 0, et_lcdest INTEGER DEFAULT 0, et_lcind TEXT, et_lccap TEXT, et_lccitt TEXT, et_lcprov TEXT, et_lcstat TEXT,
  et_lstipo TEXT, et_lsconto INTEGER DEFAULT 0, et_lsdest INTEGER DEFAULT 0, et_lsind TEXT, et_lscap TEXT, et_lscitt TEXT, et_lsprov TEXT, et_lsstat TEXT,
  et_evendich TEXT, et_tipmerce TEXT, et_quant NUMERIC DEFAULT 0, et_peso NUMERIC DEFAULT 0, et_istruz TEXT,
  et_compilat TEXT, et_compcitt TEXT, et_vetttipo TEXT, et_vettcod INTEGER DEFAULT 0, et_vettalbo TEXT,
  PRIMARY KEY (codditt, et_tipork, et_anno, et_serie, et_numdoc)
);
-- The company's own data.
CREATE TABLE tabditt (
  codditt TEXT NOT NULL PRIMARY KEY, dt_ragsoc TEXT, dt_ragsoc2 TEXT, dt_indir TEXT, dt_cap TEXT, dt_citta TEXT,
  dt_prov TEXT, dt_stato TEXT, dt_codfis TEXT, dt_pariva TEXT, dt_telef TEXT, dt_email TEXT
);
-- Customer and supplier accounts (lookup 3) and their destinations (lookup 8).
CREATE TABLE anagra (
  codditt TEXT NOT NULL, an_conto INTEGER NOT NULL, an_descr1 TEXT, an_descr2 TEXT, an_indir TEXT, an_cap TEXT,
  an_citta TEXT, an_prov TEXT, an_stato TEXT, an_codfis TEXT, an_pariva TEXT, an_telef TEXT, an_email TEXT,
  PRIMARY KEY (codditt, an_conto)
);
CREATE TABLE destdiv (
  codditt TEXT NOT NULL, dd_conto INTEGER NOT NULL, dd_coddest INTEGER NOT NULL, dd_nomdest TEXT, dd_nomdest2 TEXT,
  dd_inddest TEXT, dd_capdest TEXT, dd_locdest TEXT, dd_prodest TEXT, dd_stato TEXT, dd_telef TEXT, dd_email TEXT,
  PRIMARY KEY (codditt, dd_conto, dd_coddest)
);
-- States (lookup 264) and carriers (lookup 304).
CREATE TABLE tabstat (
  codditt TEXT NOT NULL, tb_codstat TEXT NOT NULL, tb_desstat TEXT,
  PRIMARY KEY (codditt, tb_codstat)
);
CREATE TABLE tabvett (
  codditt TEXT NOT NULL, tb_codvett INTEGER NOT NULL, tb_desvett TEXT, tb_indvett TEXT, tb_capvett TEXT, tb_citvett TEXT,
  tb_provett TEXT, tb_statvett TEXT, tb_codfvett TEXT, tb_pivavett TEXT, tb_telvett TEXT, tb_albovett TEXT,
  PRIMARY KEY (codditt, tb_codvett)
);

-- Articles, warehouses, lots and locations (FRMMGHLLO, FRMDBLOMA).

-- Orders, article barcodes and saved barcode lists (FRMVEHLBC).
