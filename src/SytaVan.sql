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
-- Articles; ar_geslotti / ar_gesubic ("S"/"N"): stock kept by lot / by location.
CREATE TABLE artico (
  codditt     TEXT NOT NULL,
  ar_codart   TEXT NOT NULL,
  ar_descr    TEXT NOT NULL DEFAULT '',
  ar_geslotti TEXT NOT NULL DEFAULT 'N',
  ar_gesubic  TEXT NOT NULL DEFAULT 'N',
  PRIMARY KEY (codditt, ar_codart)
);

-- Production phases of an article.
CREATE TABLE artfasi (
  codditt   TEXT NOT NULL,
  af_codart TEXT NOT NULL,
  af_fase   INTEGER NOT NULL,
  af_descr  TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, af_codart, af_fase)
);

-- Warehouses.
CREATE TABLE tabmaga (
  codditt    TEXT NOT NULL,
  tb_codmaga INTEGER NOT NULL,
  tb_desmaga TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, tb_codmaga)
);

-- Lots of an article: number, code, identifier, preparation and expiry dates.
CREATE TABLE analotti (
  codditt    TEXT NOT NULL,
  alo_codart TEXT NOT NULL,
  alo_lotto  INTEGER NOT NULL,
  alo_lottox TEXT NOT NULL DEFAULT '',
  alo_codalf TEXT NOT NULL DEFAULT '',
  alo_descr  TEXT NOT NULL DEFAULT '',
  alo_dtprep DATETIME,
  alo_dtscad DATETIME,
  alo_note   TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, alo_codart, alo_lotto)
);

-- Stock balances by article, warehouse, phase, lot (0: none) and location ('': none):
-- on hand, committed (to be consumed) and on order.
CREATE TABLE lotcpro (
  codditt   TEXT NOT NULL,
  lp_codart TEXT NOT NULL,
  lp_magaz  INTEGER NOT NULL,
  lp_fase   INTEGER NOT NULL DEFAULT 0,
  lp_lotto  INTEGER NOT NULL DEFAULT 0,
  lp_ubicaz TEXT NOT NULL DEFAULT '',
  lp_esist  NUMERIC NOT NULL DEFAULT 0,
  lp_impeg  NUMERIC NOT NULL DEFAULT 0,
  lp_ordin  NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, lp_codart, lp_magaz, lp_fase, lp_lotto, lp_ubicaz)
);

-- Further data of the company: ac_lotti2 'S' lot codes of up to 50 characters (else 9).
CREATE TABLE anaditac (
  codditt   TEXT NOT NULL PRIMARY KEY,
  ac_lotti2 TEXT DEFAULT 'N'
);

-- Serial numbers of the articles: warehouse and phase where each one is, in stock (1) or not (0).
CREATE TABLE anamatr (
  codditt   TEXT NOT NULL,
  am_codart TEXT NOT NULL,
  am_matric TEXT NOT NULL,
  am_magaz  INTEGER NOT NULL DEFAULT 0,
  am_fase   INTEGER NOT NULL DEFAULT 0,
  am_esist  NUMERIC NOT NULL DEFAULT 0,
  PRIMARY KEY (codditt, am_codart, am_matric)
);

-- Production rows that the calling program stores under a key (instid) for FRMDBLOMA: row
-- (ar_codvar2), article, quantity (ar_scomin) and scrap (ar_scomax), lot (ar_maxlotto, an
-- alo_lotto of analotti) and serial number (ar_desint), lot and serial required ('S'/'N'),
-- unload row (ar_codvar1), warehouse (ar_sublotto), phase and its description (ar_codvar3,
-- ar_formula), production unload 'G'/'T' (ar_perragg), row changed (ar_scosic), location.
CREATE TABLE ttartico (
  codditt     TEXT NOT NULL,
  instid      INTEGER NOT NULL,
  ar_codvar2  TEXT NOT NULL,
  ar_codart   TEXT DEFAULT '',
  ar_descr    TEXT DEFAULT '',
  ar_scomin   NUMERIC DEFAULT 0,
  ar_scomax   NUMERIC DEFAULT 0,
  ar_maxlotto INTEGER DEFAULT 0,
  ar_desint   TEXT DEFAULT '',
  ar_inesaur  TEXT DEFAULT 'N',
  ar_ripriord TEXT DEFAULT 'N',
  ar_codvar1  TEXT DEFAULT '',
  ar_sublotto INTEGER DEFAULT 0,
  ar_codvar3  TEXT DEFAULT '',
  ar_formula  TEXT DEFAULT '',
  ar_perragg  TEXT DEFAULT 'T',
  ar_scosic   NUMERIC DEFAULT 0,
  ar_ubicaz   TEXT DEFAULT '',
  PRIMARY KEY (codditt, instid, ar_codvar2)
);

-- Orders, article barcodes and saved barcode lists (FRMVEHLBC).

-- Order headers (td_tipork R customer order, O supplier order, ...) and their rows.
CREATE TABLE testord (
  codditt    TEXT NOT NULL,
  td_tipork  TEXT NOT NULL,
  td_anno    INTEGER NOT NULL,
  td_serie   TEXT NOT NULL DEFAULT ' ',
  td_numord  INTEGER NOT NULL,
  td_datord  DATETIME,
  td_conto   INTEGER NOT NULL,
  td_codpaga INTEGER NOT NULL DEFAULT 0,
  td_coddest INTEGER NOT NULL DEFAULT 0,
  td_valuta  INTEGER NOT NULL DEFAULT 0,
  td_scorpo  TEXT NOT NULL DEFAULT 'N',
  td_riferim TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, td_tipork, td_anno, td_serie, td_numord)
);

CREATE TABLE movord (
  codditt       TEXT NOT NULL,
  mo_tipork     TEXT NOT NULL,
  mo_anno       INTEGER NOT NULL,
  mo_serie      TEXT NOT NULL DEFAULT ' ',
  mo_numord     INTEGER NOT NULL,
  mo_riga       INTEGER NOT NULL,
  mo_codart     TEXT NOT NULL,
  mo_fase       INTEGER NOT NULL DEFAULT 0,
  mo_descr      TEXT NOT NULL DEFAULT '',
  mo_quant      DECIMAL NOT NULL DEFAULT 0,
  mo_quaeva     DECIMAL NOT NULL DEFAULT 0,
  mo_flevas     TEXT NOT NULL DEFAULT 'C',
  mo_datcons    DATETIME,
  mo_magaz      INTEGER NOT NULL DEFAULT 0,
  mo_note       TEXT NOT NULL DEFAULT '',
  mo_prezzo     DECIMAL NOT NULL DEFAULT 0,
  mo_scont1     DECIMAL NOT NULL DEFAULT 0,
  mo_scont2     DECIMAL NOT NULL DEFAULT 0,
  mo_scont3     DECIMAL NOT NULL DEFAULT 0,
  mo_scont4     DECIMAL NOT NULL DEFAULT 0,
  mo_scont5     DECIMAL NOT NULL DEFAULT 0,
  mo_scont6     DECIMAL NOT NULL DEFAULT 0,
  mo_commeca    INTEGER NOT NULL DEFAULT 0,
  mo_subcommeca TEXT NOT NULL DEFAULT '',
  PRIMARY KEY (codditt, mo_tipork, mo_anno, mo_serie, mo_numord, mo_riga)
);

-- Barcodes of the articles: a read counts bc_quant pieces when the barcode carries a quantity.
CREATE TABLE barcode (
  codditt   TEXT NOT NULL,
  bc_code   TEXT NOT NULL,
  bc_codart TEXT NOT NULL,
  bc_fase   INTEGER NOT NULL DEFAULT 0,
  bc_quant  DECIMAL NOT NULL DEFAULT 1,
  PRIMARY KEY (codditt, bc_code)
);

-- Article codes of the customers and suppliers (terminal files that name them).
CREATE TABLE codarfo (
  codditt    TEXT NOT NULL,
  ca_conto   INTEGER NOT NULL,
  ca_codarfo TEXT NOT NULL,
  ca_codart  TEXT NOT NULL,
  PRIMARY KEY (codditt, ca_conto, ca_codarfo)
);

-- Saved barcode lists and their reads.
CREATE TABLE listbarc (
  codditt    TEXT NOT NULL,
  lb_numlist INTEGER NOT NULL,
  lb_descr   TEXT NOT NULL DEFAULT '',
  lb_data    DATETIME,
  PRIMARY KEY (codditt, lb_numlist)
);

CREATE TABLE rlistbarc (
  codditt    TEXT NOT NULL,
  lb_numlist INTEGER NOT NULL,
  lb_riga    INTEGER NOT NULL,
  lb_barcode TEXT NOT NULL,
  lb_quant   DECIMAL NOT NULL DEFAULT 1,
  PRIMARY KEY (codditt, lb_numlist, lb_riga)
);
