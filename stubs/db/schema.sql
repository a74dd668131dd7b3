-- Stand-in for the store database: the tables and the stored procedure that the helper stand-ins
-- in stubs/ read. It can be loaded again over itself.
CREATE TABLE IF NOT EXISTS store (
    storecode integer PRIMARY KEY,
    storename text NOT NULL DEFAULT '',
    storebrandname text NOT NULL DEFAULT '',
    address1 text NOT NULL DEFAULT '',
    address2 text NOT NULL DEFAULT '',
    address3 text NOT NULL DEFAULT '',
    landline text NOT NULL DEFAULT '',
    cityname text,
    pincode text,
    precision integer NOT NULL DEFAULT 2,
    qtyprecision integer NOT NULL DEFAULT 0,
    gstin text NOT NULL DEFAULT '',
    statename text NOT NULL DEFAULT '',
    gststatecode text NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS storeoption (
    storecode integer REFERENCES store,
    paramkey text,
    optionvalue text NOT NULL DEFAULT '',
    PRIMARY KEY (storecode, paramkey)
);

CREATE TABLE IF NOT EXISTS transferout (
    fromstore integer REFERENCES store,
    tostore integer REFERENCES store,
    todate date,
    toseries text,
    tonumber integer,
    transactionvalidity integer NOT NULL DEFAULT 0,
    netquantity numeric NOT NULL DEFAULT 0,
    remarks text NOT NULL DEFAULT '',
    PRIMARY KEY (fromstore, tostore, todate, toseries, tonumber)
);

CREATE TABLE IF NOT EXISTS transferoutline (
    fromstore integer,
    tostore integer,
    todate date,
    toseries text,
    tonumber integer,
    alternateproductcodes text NOT NULL DEFAULT '',
    batchdescription text NOT NULL DEFAULT '',
    productname text NOT NULL DEFAULT '',
    hsncode text NOT NULL DEFAULT '',
    quantity numeric NOT NULL,
    rate numeric NOT NULL,
    FOREIGN KEY (fromstore, tostore, todate, toseries, tonumber) REFERENCES transferout
);

-- <StoreDetails><Store .../></StoreDetails> for the store; CityName and Pincode are left out
-- where they are NULL. Nothing for an unknown store.
CREATE OR REPLACE FUNCTION ssp_GetStoreDetails4PrintOut(p_storecode integer) RETURNS text LANGUAGE sql AS $$
    SELECT xmlelement(name "StoreDetails", xmlelement(name "Store", xmlattributes(
        storename AS "StoreName", storebrandname AS "StoreBrandName", address1 AS "Address1",
        address2 AS "Address2", address3 AS "Address3", landline AS "LandLine", precision AS "Precision",
        cityname AS "CityName", pincode AS "Pincode")))::text
    FROM store WHERE storecode = p_storecode
$$;
