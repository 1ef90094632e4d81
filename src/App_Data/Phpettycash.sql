-- The pharmacy's petty cash vouchers.
CREATE TABLE Phpettycash (
    Pcc_Slno   numeric(10) PRIMARY KEY,
    Pc_No      varchar(10) NOT NULL,
    Pcc_Mhcode varchar(10) NOT NULL,
    Pcd_Date   timestamp NOT NULL,
    Pcc_Type   char(1) NOT NULL,
    Pcc_Desc   varchar(200),
    Pcn_Amount numeric(12, 2) NOT NULL,
    Pcc_Cancel numeric(1) DEFAULT 0 NOT NULL
);
