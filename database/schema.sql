-- Tables that the completed-procedure details page reads. Safe to load again: nothing is dropped.

-- The hospital's settings: the address under which patient documents are served and the number
-- of decimal places in amounts.
CREATE TABLE IF NOT EXISTS hospital (
    hoc_web_imagepath varchar(200),
    hoc_decimalplaces integer NOT NULL
);
INSERT INTO hospital (hoc_web_imagepath, hoc_decimalplaces)
SELECT 'http://127.0.0.1:8080', 2
WHERE NOT EXISTS (SELECT 1 FROM hospital);

-- A procedure request. ins_priority: L low, H high; poc_type: I individual, G group;
-- sfilepath: the claim form, apprfilepath: the approved files, both under the patient's folder.
CREATE TABLE IF NOT EXISTS ins_request (
    inc_slno      integer PRIMARY KEY,
    pt_no         varchar(20)  NOT NULL,
    patient_name  varchar(100) NOT NULL,
    doc_name      varchar(100) NOT NULL,
    ins_priority  varchar(1)   NOT NULL,
    ipop          varchar(10),
    inc_desc      varchar(100),
    tpa_name      varchar(100),
    poc_name      varchar(100),
    poc_type      varchar(1)   NOT NULL,
    ins_policyno  varchar(50),
    ouc_desc      varchar(100),
    ins_date      date,
    scc_desc      varchar(100),
    sfilepath     varchar(200),
    apprfilepath  varchar(200),
    inc_close     varchar(1)
);

-- The procedures of a request. scn_discountper is a percent of quantity times rate.
CREATE TABLE IF NOT EXISTS ins_procedure (
    inc_slno         integer NOT NULL REFERENCES ins_request,
    pd_code          integer NOT NULL,
    cpt_code         varchar(20),
    pdc_alias        varchar(20),
    pcc_desc         varchar(100),
    pdc_desc         varchar(200),
    prn_qty          numeric(10,2) NOT NULL DEFAULT 1,
    scn_oprate       numeric(12,2) NOT NULL DEFAULT 0,
    scn_discountper  numeric(5,2)  NOT NULL DEFAULT 0,
    status           varchar(30),
    ins_approvalcode varchar(50),
    ins_appdate      date,
    ins_remarks      varchar(500),
    PRIMARY KEY (inc_slno, pd_code)
);

-- The query log of a request. type: ASK, REP or EXTSUBMIT; iqc_querytype: I internal, E external;
-- iqc_queryaskto: D doctor, N nurse, anything else insurance; filepath: an attachment under the
-- patient's ProcedureRequest folder.
CREATE TABLE IF NOT EXISTS ins_query (
    iqc_slno       serial PRIMARY KEY,
    inc_slno       integer NOT NULL REFERENCES ins_request,
    type           varchar(10) NOT NULL,
    iqc_querytype  varchar(1)  NOT NULL DEFAULT 'I',
    iqc_queryaskto varchar(1)  NOT NULL DEFAULT '',
    usc_name       varchar(100),
    query          text,
    filepath       varchar(200),
    qdatetime      timestamp NOT NULL DEFAULT now()
);
