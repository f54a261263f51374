-- The tables the plug-in reads, in their plainest form.
CREATE TABLE Setup (
    ClientName text
);

CREATE TABLE Store (
    StoreCode integer PRIMARY KEY,
    StoreName text,
    StoreBrandName text,
    Address1 text,
    Address2 text,
    Address3 text,
    Pincode text,
    LandLine text,
    TINNumber text,
    CSTNumber text
);

CREATE TABLE OptionParameter (
    ParameterID integer PRIMARY KEY,
    ParameterKey text NOT NULL UNIQUE,
    ParameterValue text,
    IsStoreSpecific boolean NOT NULL DEFAULT false
);

CREATE TABLE Option4Store (
    OptionGroupID integer NOT NULL,
    ParameterID integer NOT NULL REFERENCES OptionParameter,
    StoreCode integer NOT NULL REFERENCES Store,
    StoreSpecificValue text,
    PRIMARY KEY (OptionGroupID, ParameterID, StoreCode)
);

-- One internal sales bill: TransId 55 is an invoice, 56 an invoice return. CustomerCode is
-- the other store.
CREATE TABLE InternalSalesHeader (
    StoreCode integer NOT NULL REFERENCES Store,
    BillDate date NOT NULL,
    BillSeries text NOT NULL,
    BillNumber integer NOT NULL,
    TransId integer NOT NULL,
    CustomerCode integer NOT NULL REFERENCES Store,
    BillAmount numeric(14, 2) NOT NULL,
    TotalQuantity numeric NOT NULL,
    StoreCity text,
    Transport text,
    LRNumber text,
    Remarks text,
    PRIMARY KEY (StoreCode, BillDate, BillSeries, BillNumber)
);

-- A bill's lines; Attribute1 is the style, Attribute2 the size.
CREATE TABLE InternalSalesDetail (
    LineNumber serial PRIMARY KEY,
    StoreCode integer NOT NULL,
    BillDate date NOT NULL,
    BillSeries text NOT NULL,
    BillNumber integer NOT NULL,
    ProductCode integer NOT NULL,
    ProductName text NOT NULL,
    Attribute1 text NOT NULL DEFAULT '',
    Attribute2 text NOT NULL DEFAULT '',
    Quantity numeric NOT NULL,
    Amount numeric(14, 2) NOT NULL,
    FOREIGN KEY (StoreCode, BillDate, BillSeries, BillNumber) REFERENCES InternalSalesHeader ON DELETE CASCADE
);
