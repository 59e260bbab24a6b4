-- The medicine list of the Medicine Default screen and each medicine's saved defaults.
CREATE TABLE medicine_category (
    code varchar(10) PRIMARY KEY,
    name varchar(100) NOT NULL
);

CREATE TABLE medicine (
    code varchar(20) PRIMARY KEY,
    name varchar(200) NOT NULL,
    category_code varchar(10) NOT NULL REFERENCES medicine_category (code)
);

CREATE TABLE route (
    code varchar(10) PRIMARY KEY,
    name varchar(100) NOT NULL
);

CREATE TABLE uom (
    code varchar(10) PRIMARY KEY,
    name varchar(100) NOT NULL
);

CREATE TABLE medicine_default (
    medicine_code varchar(20) PRIMARY KEY REFERENCES medicine (code),
    dosage numeric,
    route_code varchar(10) REFERENCES route (code),
    uom_code varchar(10) REFERENCES uom (code),
    strength text,
    user_code varchar(50) NOT NULL
);
