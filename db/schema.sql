-- Goods received notes of the pharmacy stores: a GRN holds item lines, each line one or more batches.
CREATE TABLE IF NOT EXISTS grn (
    gr_no integer PRIMARY KEY,
    gr_storecounter varchar(20) NOT NULL,
    grd_date date NOT NULL,
    pu_no integer,
    pud_date date,
    suc_name varchar(100),
    puc_billno varchar(30),
    pud_billdate date
);

CREATE TABLE IF NOT EXISTS grn_item (
    grc_slno serial PRIMARY KEY,
    gr_no integer NOT NULL REFERENCES grn,
    it_code varchar(20) NOT NULL,
    itc_desc varchar(100),
    mcc_batchrqd char(1) NOT NULL DEFAULT 'N'
);

CREATE TABLE IF NOT EXISTS grn_batch (
    grc_slno integer NOT NULL REFERENCES grn_item,
    itc_batchno varchar(30),
    itd_expdate date,
    grn_qty numeric(12, 2) NOT NULL DEFAULT 0,
    grn_free numeric(12, 2) NOT NULL DEFAULT 0,
    grn_rate numeric(12, 2) NOT NULL DEFAULT 0,
    grn_taxamt numeric(12, 2) NOT NULL DEFAULT 0,
    grn_disamt numeric(12, 2) NOT NULL DEFAULT 0,
    itn_mrp numeric(12, 2) NOT NULL DEFAULT 0
);
