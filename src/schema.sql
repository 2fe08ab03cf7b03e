-- The application's database (SQLite), with the host types and operating systems that the
-- dependencies page lists. The start and test commands create it from this file.

CREATE TABLE HostTypes (
    HostTypeID INTEGER PRIMARY KEY,
    HostType TEXT NOT NULL
);

CREATE TABLE OperatingSystems (
    OperatingSystemID INTEGER PRIMARY KEY,
    HostTypeID INTEGER NOT NULL REFERENCES HostTypes (HostTypeID),
    OperatingSystem TEXT NOT NULL
);

CREATE TABLE Hosts (
    HostID INTEGER PRIMARY KEY,
    HostName TEXT NOT NULL,
    HostTypeID INTEGER REFERENCES HostTypes (HostTypeID),
    OperatingSystem TEXT,
    DatabaseServerType TEXT,
    RemoteConnectionPortNumber INTEGER,
    Unmanaged INTEGER NOT NULL DEFAULT 0,
    SiteID INTEGER NOT NULL DEFAULT 0,
    HeartbeatStatus INTEGER NOT NULL DEFAULT 0,
    HeartbeatMessage TEXT
);

CREATE TABLE PasswordLists (
    PasswordListID INTEGER PRIMARY KEY,
    PasswordList TEXT NOT NULL,
    TreePath TEXT NOT NULL
);

CREATE TABLE Passwords (
    PasswordID INTEGER PRIMARY KEY,
    PasswordListID INTEGER NOT NULL REFERENCES PasswordLists (PasswordListID),
    Title TEXT NOT NULL,
    UserName TEXT
);

CREATE TABLE Scripts (
    ScriptID INTEGER PRIMARY KEY,
    ScriptName TEXT NOT NULL,
    Inbuilt INTEGER NOT NULL DEFAULT 0,
    ImageFileName TEXT,
    DependencyType TEXT NOT NULL
);

-- The password reset tasks (dependencies) of a password, run in OrderIndex order.
CREATE TABLE ResetTasks (
    TaskID INTEGER PRIMARY KEY,
    PasswordID INTEGER NOT NULL REFERENCES Passwords (PasswordID),
    ScriptID INTEGER NOT NULL REFERENCES Scripts (ScriptID),
    HostID INTEGER REFERENCES Hosts (HostID),
    DependencyName TEXT NOT NULL,
    PasswordResetEnabled INTEGER NOT NULL DEFAULT 1,
    PrivilegedAccountCredentials TEXT,
    OrderIndex INTEGER NOT NULL DEFAULT 0
);

CREATE TABLE Auditing (
    AuditID INTEGER PRIMARY KEY,
    PasswordID INTEGER,
    AuditDate DATETIME NOT NULL,
    Platform TEXT,
    UserID TEXT,
    FirstName TEXT,
    Surname TEXT,
    Activity TEXT NOT NULL,
    Description TEXT
);

-- A grid's saved page size ("0": all records), per user, grid and screen resolution.
CREATE TABLE GridSettings (
    UserID TEXT NOT NULL,
    GridName TEXT NOT NULL,
    ScreenResolution TEXT NOT NULL,
    PageSize TEXT NOT NULL,
    PRIMARY KEY (UserID, GridName, ScreenResolution)
);

INSERT INTO HostTypes (HostTypeID, HostType) VALUES
    (1, 'Windows'), (2, 'Linux'), (3, 'Database Server'), (4, 'Network Device');

INSERT INTO OperatingSystems (HostTypeID, OperatingSystem) VALUES
    (1, 'Windows Server 2003'), (1, 'Windows Small Business Server 2003'), (1, 'Windows Server 2016'),
    (1, 'Windows Server 2019'), (1, 'Windows Server 2022'), (1, 'Windows 11'),
    (2, 'Red Hat Enterprise Linux'), (2, 'Ubuntu'), (2, 'Debian'),
    (3, 'Windows Server 2019'), (3, 'Windows Server 2022'), (3, 'Red Hat Enterprise Linux'), (3, 'Ubuntu'),
    (4, 'Cisco IOS'), (4, 'Juniper Junos');
