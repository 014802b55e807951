-- The labdatabase schema: the tables and columns that the program's SQL names. Text compares
-- without regard to case, as it does in Jet. The build makes labdatabase.mdb beside the program
-- from this file where there is none.
CREATE TABLE category_details (cd_id INTEGER PRIMARY KEY AUTOINCREMENT, cat_name TEXT COLLATE NOCASE, test TEXT COLLATE NOCASE, nr TEXT COLLATE NOCASE, cat_order INTEGER);
CREATE TABLE temp_detail (reg_no INTEGER, cat_name TEXT COLLATE NOCASE, test TEXT COLLATE NOCASE, reading TEXT COLLATE NOCASE, nr TEXT COLLATE NOCASE, cat_order INTEGER, cd_id INTEGER);
CREATE TABLE report_master (reg_no INTEGER PRIMARY KEY, cust_name TEXT COLLATE NOCASE, age INTEGER, sex TEXT COLLATE NOCASE, address TEXT COLLATE NOCASE, contact TEXT COLLATE NOCASE, refferedby TEXT COLLATE NOCASE, r_date DATETIME, remarks TEXT COLLATE NOCASE, agemonth INTEGER);
CREATE TABLE report_detail (rp_id INTEGER PRIMARY KEY AUTOINCREMENT, reg_no INTEGER, cat_name TEXT COLLATE NOCASE, cd_id INTEGER, test TEXT COLLATE NOCASE, reading TEXT COLLATE NOCASE, nr TEXT COLLATE NOCASE, cat_order INTEGER);
CREATE TABLE company (ID INTEGER PRIMARY KEY AUTOINCREMENT, Company_name TEXT, company_address TEXT, company_phone TEXT, Company_tag TEXT, Company_doc TEXT, company_qual1 TEXT, company_qual2 TEXT, company_phone1 TEXT, company_phone_name TEXT);
