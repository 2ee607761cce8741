-- Schema and first data of the ComplaintTracker database (an SQLite file).
-- Yes/No fields hold 1 or 0; dates are text yyyy-MM-dd HH:mm:ss.

CREATE TABLE Profile (
    profID INTEGER PRIMARY KEY AUTOINCREMENT,
    profName TEXT NOT NULL);

-- The rights of each profile on each module (eModules).
CREATE TABLE ProfileRights (
    profID INTEGER NOT NULL,
    modID INTEGER NOT NULL,
    prCanAdd BOOLEAN NOT NULL DEFAULT 0,
    prCanEdit BOOLEAN NOT NULL DEFAULT 0,
    prCanDelete BOOLEAN NOT NULL DEFAULT 0,
    PRIMARY KEY (profID, modID));

CREATE TABLE usrParent (
    usrpID INTEGER PRIMARY KEY,
    usrpName TEXT NOT NULL);

CREATE TABLE usrChild (
    usrcID INTEGER PRIMARY KEY AUTOINCREMENT,
    usrpID INTEGER NOT NULL,
    usrcName TEXT NOT NULL,
    usrcIsActive BOOLEAN NOT NULL DEFAULT 1);

CREATE TABLE sysChild (
    syscID INTEGER PRIMARY KEY,
    syspID INTEGER NOT NULL,
    syscName TEXT NOT NULL);

CREATE TABLE SystemSettingsChild (
    sscID INTEGER PRIMARY KEY,
    sspID INTEGER NOT NULL,
    sscYesNo1 BOOLEAN);

CREATE TABLE Employee (
    empID INTEGER PRIMARY KEY AUTOINCREMENT,
    empName TEXT NOT NULL,
    empAddress TEXT,
    empEMail TEXT,
    empTelePhone TEXT,
    empMobileNo TEXT,
    empDesignation_usrcID INTEGER,
    empIsActive BOOLEAN NOT NULL DEFAULT 1,
    empLoginID TEXT NOT NULL DEFAULT '',
    empPassword TEXT NOT NULL DEFAULT '',
    profID INTEGER,
    empNotifySMS BOOLEAN,
    empNotifyEmail BOOLEAN,
    empShowCustomer_syscID INTEGER,
    empShowContract_syscID INTEGER);

-- An item is open while its closed-by employee is 0.
CREATE TABLE Complaint (
    compID INTEGER PRIMARY KEY AUTOINCREMENT,
    compDate DATETIME,
    compAssignedTo_empId INTEGER NOT NULL DEFAULT 0,
    compAssignedDate DATETIME,
    compCloseBy_empID INTEGER NOT NULL DEFAULT 0,
    compCloseDate DATETIME);

CREATE TABLE Service (
    svrID INTEGER PRIMARY KEY AUTOINCREMENT,
    svrAssignedTo_empID INTEGER NOT NULL DEFAULT 0,
    svrAssignDate DATETIME,
    svrClosedBy_empID INTEGER NOT NULL DEFAULT 0);

CREATE TABLE Quotation (
    quoID INTEGER PRIMARY KEY AUTOINCREMENT,
    empID INTEGER);

CREATE TABLE PartsConsumed (
    pcID INTEGER PRIMARY KEY AUTOINCREMENT,
    empID INTEGER);

CREATE TABLE WorkDone (
    wdID INTEGER PRIMARY KEY AUTOINCREMENT,
    empID INTEGER);

CREATE TABLE Product (
    prodID INTEGER PRIMARY KEY AUTOINCREMENT,
    prodName TEXT NOT NULL,
    prodType_usrcID INTEGER,
    ProdIsActive BOOLEAN NOT NULL DEFAULT 1);

CREATE TABLE Brand (
    bndID INTEGER PRIMARY KEY AUTOINCREMENT,
    bndName TEXT NOT NULL,
    bndIsActive BOOLEAN NOT NULL DEFAULT 1);

INSERT INTO Profile (profID, profName) VALUES (1, 'Administrator'), (2, 'Manager'), (3, 'User');

-- Modules: 1 Employee, 2 Dashboard, 3 Parameter, 4 Profile, 5 Product, 6 Brand.
INSERT INTO ProfileRights (profID, modID, prCanAdd, prCanEdit, prCanDelete) VALUES
    (1, 1, 1, 1, 1), (1, 2, 1, 1, 1), (1, 3, 1, 1, 1), (1, 4, 1, 1, 1), (1, 5, 1, 1, 1), (1, 6, 1, 1, 1),
    (2, 1, 1, 1, 0), (2, 2, 1, 1, 0), (2, 3, 1, 1, 0), (2, 5, 1, 1, 0), (2, 6, 1, 1, 0),
    (3, 2, 0, 1, 0), (3, 5, 1, 0, 0);

INSERT INTO usrParent (usrpID, usrpName) VALUES (5, 'Designation'), (9, 'Product Type');

INSERT INTO usrChild (usrcID, usrpID, usrcName, usrcIsActive) VALUES
    (10, 5, 'Engineer', 1), (11, 5, 'Supervisor', 1), (20, 9, 'Printer', 1), (21, 9, 'Copier', 1);

INSERT INTO sysChild (syscID, syspID, syscName) VALUES
    (1, 2, 'All Customers'), (2, 2, 'Assigned Customers'), (3, 3, 'All Contracts'), (4, 3, 'Assigned Contracts');

INSERT INTO SystemSettingsChild (sscID, sspID, sscYesNo1) VALUES (1, 1, 1), (2, 2, 1);

INSERT INTO Employee (empID, empName, empIsActive, empLoginID, empPassword, profID, empNotifySMS, empNotifyEmail)
    VALUES (1, 'Administrator', 1, 'admin', 'admin', 1, 0, 0);

INSERT INTO Product (prodID, prodName, prodType_usrcID, ProdIsActive) VALUES (1, 'Laser Printer', 20, 1);

INSERT INTO Brand (bndID, bndName, bndIsActive) VALUES (1, 'Acme', 1);
