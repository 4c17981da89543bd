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

-- Orders, article barcodes and saved barcode lists (FRMVEHLBC).
