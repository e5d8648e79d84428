-- Tables of the insurance cash collection screen.
CREATE TABLE hospital_setup (
    hsn_decimal     integer NOT NULL,          -- decimals shown for amounts
    hsc_multihosp   char(1) NOT NULL           -- Y when the setup runs several hospitals
);
CREATE TABLE hospital (
    mh_code            varchar(10) PRIMARY KEY,
    mhc_desc           varchar(100) NOT NULL,
    mhc_usercashshift  char(1) NOT NULL DEFAULT 'N'  -- Y: a receipt needs the user's open cash shift
);
CREATE TABLE counter (
    cn_code   varchar(10) PRIMARY KEY,
    cnc_desc  varchar(100) NOT NULL,
    mh_code   varchar(10) NOT NULL REFERENCES hospital
);
CREATE TABLE bank (
    bkc_code  varchar(10) PRIMARY KEY,
    bkc_desc  varchar(100) NOT NULL,
    mh_code   varchar(10) NOT NULL REFERENCES hospital
);
CREATE TABLE swipe_machine (
    sw_code   varchar(10) PRIMARY KEY,
    swc_desc  varchar(100) NOT NULL,
    bkc_code  varchar(10) REFERENCES bank          -- the bank it pays into
);
CREATE TABLE bank_payment (
    bp_code       varchar(10) PRIMARY KEY,
    bpc_paytypes  varchar(50) NOT NULL,
    bpc_chequedd  char(1) NOT NULL DEFAULT 'N'     -- Y: the type that cheques and DDs are booked under
);
CREATE TABLE discount_category (
    dc_code   varchar(10) PRIMARY KEY,
    dcc_desc  varchar(100) NOT NULL
);
CREATE TABLE discount_authority (
    da_code   varchar(10) PRIMARY KEY,
    dac_desc  varchar(100) NOT NULL
);
CREATE TABLE customer (
    cu_code   varchar(10) PRIMARY KEY,
    cuc_name  varchar(100) NOT NULL
);
CREATE TABLE patient (
    ptc_ptno    varchar(20) PRIMARY KEY,         -- six digits
    ptc_ptname  varchar(100) NOT NULL,
    ptc_stop    char(1) NOT NULL DEFAULT 'N',    -- Y: blocked
    ptc_stopmsg varchar(200) NOT NULL DEFAULT ''
);
CREATE TABLE app_user (
    us_code   varchar(20) PRIMARY KEY,
    usc_name  varchar(100) NOT NULL
);
CREATE TABLE financial_year (
    fy_code   varchar(10) PRIMARY KEY,
    fyd_from  date NOT NULL,
    fyd_to    date NOT NULL
);
CREATE TABLE user_shift (
    us_code   varchar(20) NOT NULL REFERENCES app_user,
    mh_code   varchar(10) NOT NULL REFERENCES hospital,
    shd_open  timestamp NOT NULL,
    shd_close timestamp                          -- empty while the shift is open
);
CREATE TABLE receipt (
    rcc_slno           serial PRIMARY KEY,
    rc_no              varchar(6) NOT NULL,
    mh_code            varchar(10) NOT NULL REFERENCES hospital,
    rcd_date           timestamp NOT NULL,
    cu_code            varchar(10) NOT NULL REFERENCES customer,
    cn_code            varchar(10) NOT NULL REFERENCES counter,
    fy_code            varchar(10),
    us_code            varchar(20),
    rcn_cash           numeric(14,2) NOT NULL DEFAULT 0,
    rcn_chk            numeric(14,2) NOT NULL DEFAULT 0,
    rcn_dd             numeric(14,2) NOT NULL DEFAULT 0,
    rcn_card           numeric(14,2) NOT NULL DEFAULT 0,
    rcn_neft           numeric(14,2) NOT NULL DEFAULT 0,
    rcd_chqdddate      date,                     -- cheque/DD date
    rcc_chqddno        varchar(30),              -- cheque/DD number
    rcd_cardexpiry     date,
    rcc_cardno         varchar(30),
    rcc_bank           varchar(100),
    rcc_accno          varchar(30),
    rcc_crname         varchar(100),
    sw_code            varchar(10),
    rcc_hosbkccode     varchar(10),              -- depositing bank
    bp_code            varchar(10),
    rcc_banktranstype  char(1),
    rcd_neftdate       date,
    rcc_neftrefno      varchar(30),
    rcc_neftbank       varchar(100),
    da_code            varchar(10),
    dc_code            varchar(10),
    rcc_remarks        varchar(500),
    rcc_patientadvance char(1) NOT NULL DEFAULT 'N',
    rcc_ptno           varchar(20),
    rcc_cancel         char(1) NOT NULL DEFAULT 'N',
    UNIQUE (mh_code, rc_no)
);
CREATE TABLE patient_credit (
    ptc_ptno      varchar(20) NOT NULL REFERENCES patient,
    cu_code       varchar(10) NOT NULL REFERENCES customer,
    from_date     date NOT NULL,
    to_date       date NOT NULL,
    credit_limit  numeric(14,2) NOT NULL DEFAULT 0,
    credit_given  numeric(14,2) NOT NULL DEFAULT 0,  -- used by bills
    PRIMARY KEY (ptc_ptno, cu_code)
);
-- Written by other modules: receipts allocated to bills, posted to accounts, refunded.
CREATE TABLE receipt_allocation (
    rcc_slno  integer NOT NULL REFERENCES receipt,
    bill_no   varchar(20) NOT NULL,
    amount    numeric(14,2) NOT NULL
);
CREATE TABLE receipt_posting (
    rcc_slno    integer NOT NULL REFERENCES receipt,
    voucher_no  varchar(20) NOT NULL
);
CREATE TABLE receipt_refund (
    rcc_slno  integer NOT NULL REFERENCES receipt,
    rfd_date  date NOT NULL,
    rfc_user  varchar(20) NOT NULL
);
