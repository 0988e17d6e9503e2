-- The store tables that the indent authorisation page reads and writes, with a small sample:
-- two store counters and a few indent lines awaiting purchase-order request authorisation.

CREATE TABLE hospital_inventory_settings (
    hon_decimal          integer NOT NULL,  -- decimals shown for quantities
    hon_inventorydecimal integer NOT NULL   -- decimals shown for rates
);

CREATE TABLE unit (
    ou_code  varchar(10) PRIMARY KEY,
    ouc_desc varchar(50) NOT NULL
);

CREATE TABLE item (
    it_code  varchar(20) PRIMARY KEY,
    itc_desc varchar(100) NOT NULL
);

CREATE TABLE supplier (
    su_code   varchar(10) PRIMARY KEY,
    suc_name  varchar(100) NOT NULL,
    suc_city  varchar(50) NOT NULL DEFAULT '',
    suc_phone varchar(20) NOT NULL DEFAULT ''
);

CREATE TABLE indent (
    inc_slno     serial PRIMARY KEY,
    in_no        varchar(20) NOT NULL,
    ind_date     date NOT NULL,
    counter_code varchar(10) NOT NULL,
    da_code_lv2  varchar(10) NOT NULL
);

CREATE TABLE indent_line (
    inc_slno integer NOT NULL REFERENCES indent,
    itn_slno integer NOT NULL,
    it_code  varchar(20) NOT NULL REFERENCES item,
    ou_code  varchar(10) NOT NULL REFERENCES unit,
    inn_qty  numeric(12, 3) NOT NULL,
    inn_rate numeric(12, 2) NOT NULL,
    su_code  varchar(10) REFERENCES supplier,
    PRIMARY KEY (inc_slno, itn_slno)
);

-- A line awaits authorisation until it has a row here.
CREATE TABLE porequest_authorization (
    inc_slno      integer NOT NULL,
    itn_slno      integer NOT NULL,
    it_code       varchar(20) NOT NULL,
    da_code_lv2   varchar(10) NOT NULL,
    authorised_on timestamp NOT NULL DEFAULT now(),
    PRIMARY KEY (inc_slno, itn_slno),
    FOREIGN KEY (inc_slno, itn_slno) REFERENCES indent_line
);

INSERT INTO hospital_inventory_settings VALUES (3, 2);
INSERT INTO unit VALUES ('NOS', 'Numbers'), ('BOX', 'Box'), ('BTL', 'Bottle');
INSERT INTO item VALUES ('IT001', 'Paracetamol 500mg Tablet'), ('IT002', 'Amoxicillin 250mg Capsule'),
    ('IT003', 'Cough Syrup 100ml'), ('IT004', 'Surgical Gloves');
INSERT INTO supplier VALUES ('SU01', 'Medline Distributors', 'Kochi', '0484-2345678'),
    ('SU02', 'Apex Pharma', 'Chennai', '044-2765432');
INSERT INTO indent (in_no, ind_date, counter_code, da_code_lv2) VALUES
    ('IND/001', '2026-12-01', 'C01', 'PHA'), ('IND/002', '2026-12-03', 'C01', 'PHA'),
    ('IND/003', '2026-12-02', 'C02', 'OPD');
INSERT INTO indent_line VALUES (1, 1, 'IT001', 'NOS', 500, 1.25, 'SU01'), (1, 2, 'IT002', 'BOX', 20, 85.5, 'SU02'),
    (2, 1, 'IT003', 'BTL', 36, 42, 'SU01'), (3, 1, 'IT004', 'BOX', 10, 310, NULL);
