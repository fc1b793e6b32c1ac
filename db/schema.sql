-- The laundry's tables for the Uniform Request screen (PostgreSQL).
-- Column prefixes give the type: N number, C text, D date, B flag.

CREATE TABLE LL_DEPARTMENT (
    DPC_CODE varchar(10) PRIMARY KEY,
    DPC_NAME varchar(100) NOT NULL
);

CREATE TABLE LL_EMPLOYEE (
    EMC_CODE      varchar(10) PRIMARY KEY,
    EMC_NAME      varchar(100) NOT NULL,
    EMC_DEPT_CODE varchar(10) NOT NULL REFERENCES LL_DEPARTMENT,
    EMB_HR        boolean NOT NULL DEFAULT false,  -- may request uniforms as HR
    EMB_HOD       boolean NOT NULL DEFAULT false   -- may request uniforms as head of department
);

CREATE TABLE LL_UNIFORM_ITEM (
    UIC_CODE varchar(10) PRIMARY KEY,
    UIC_NAME varchar(100) NOT NULL
);

-- A request from HR or a HOD, under its document number.
CREATE TABLE LL_UNIFORM_REQUEST_HDR (
    URN_SERIAL            integer PRIMARY KEY,
    URN_REFNO             integer,
    URD_REFDATE           date NOT NULL,
    URC_REQUESTED_BY_TYPE char(4) NOT NULL,              -- HR or HOD
    URC_REQUESTED_BY      varchar(10) NOT NULL,          -- employee code
    URC_REMARKS           varchar(100),
    URD_ENTRYDATE         timestamp NOT NULL DEFAULT now(),
    URC_USERCODE          varchar(20) NOT NULL,          -- who saved it
    URB_ISSUED            boolean NOT NULL DEFAULT false -- set by the Uniform Issue screen
);

CREATE TABLE LL_UNIFORM_REQUEST_DTL (
    UDN_SERIAL    integer NOT NULL REFERENCES LL_UNIFORM_REQUEST_HDR ON DELETE CASCADE,
    UDN_SLNO      integer NOT NULL,
    UDC_DEPT_CODE varchar(10) NOT NULL,
    UDC_EMP_CODE  varchar(10) NOT NULL,
    UDC_ITEM_CODE varchar(10) NOT NULL,
    UDN_QTY       integer NOT NULL,
    PRIMARY KEY (UDN_SERIAL, UDN_SLNO)
);
