CREATE TABLE IF NOT EXISTS patients (
    pt_no varchar(20) PRIMARY KEY,
    pt_name varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS doctors (
    dr_slno serial PRIMARY KEY,
    docode varchar(20) NOT NULL UNIQUE,
    doc_name varchar(100) NOT NULL
);

CREATE TABLE IF NOT EXISTS medicine_requisitions (
    req_no serial PRIMARY KEY,
    req_date date NOT NULL,
    pt_no varchar(20) NOT NULL REFERENCES patients (pt_no),
    ip_no varchar(20) NOT NULL,
    dr_slno integer NOT NULL REFERENCES doctors (dr_slno),
    pending boolean NOT NULL DEFAULT true
);
