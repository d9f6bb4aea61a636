-- The Customers table that CustomersBO works on; the database numbers the keys and sets cust_Created and cust_Version.
CREATE TABLE IF NOT EXISTS "Customers" (
    "cust_pk" serial PRIMARY KEY,
    "cust_Company" varchar(150),
    "cust_Prefix" varchar(10),
    "cust_FirstName" varchar(50),
    "cust_MiddleName" varchar(50),
    "cust_LastName" varchar(50),
    "cust_Suffix" varchar(10),
    "cust_Address1" varchar(100),
    "cust_Address2" varchar(100),
    "cust_City" varchar(50),
    "cust_State" varchar(50),
    "cust_Postal" varchar(20),
    "cust_Country" varchar(50),
    "cust_Email" varchar(100),
    "cust_PhoneDay" varchar(30),
    "cust_PhoneDayType" varchar(20),
    "cust_PhoneNight" varchar(30),
    "cust_PhoneNightType" varchar(20),
    "cust_Created" timestamp DEFAULT now(),
    "cust_Version" integer DEFAULT 1
);
