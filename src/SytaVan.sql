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

-- Orders, article barcodes and saved barcode lists (FRMVEHLBC).
