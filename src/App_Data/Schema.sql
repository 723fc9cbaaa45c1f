-- The tables that IndentBLL.GetRequisitionStoreStatus and InsuranceBLL.GetHospitalDetails read.
CREATE TABLE requisition (
    docno      varchar(20) PRIMARY KEY,
    reqdate    date NOT NULL,
    outlet     varchar(100) NOT NULL,
    fromclinic varchar(100) NOT NULL,
    toclinic   varchar(100) NOT NULL,
    requested  varchar(100) NOT NULL,
    stph       varchar(100) NOT NULL,  -- the store or pharmacy asked
    src_reqto  char(1) NOT NULL        -- S: store, else pharmacy
);

CREATE TABLE requisition_item (
    docno        varchar(20) NOT NULL REFERENCES requisition,
    lineno       integer NOT NULL,
    mcc_desc     varchar(100) NOT NULL,  -- the item's group
    itc_alias    varchar(30) NOT NULL,
    item         varchar(200) NOT NULL,
    srn_uomqty   integer NOT NULL,
    src_uomtype  char(1) NOT NULL,       -- N: numbers, S: packs, B: boxes
    reqqty       integer NOT NULL,
    supqty       integer NOT NULL,
    deptapproval varchar(30) NOT NULL,
    genapproval  varchar(30) NOT NULL,
    issuestatus  varchar(30) NOT NULL,
    PRIMARY KEY (docno, lineno)
);

CREATE TABLE hospital (
    hoc_name  varchar(200) NOT NULL,
    address   varchar(400) NOT NULL,
    hoc_phone varchar(50) NOT NULL
);
