CREATE TABLE AccountTypes (
    AccountTypeID INTEGER PRIMARY KEY AUTOINCREMENT,
    AccountType TEXT NOT NULL,
    ImageFileName TEXT NOT NULL,
    Image BLOB
);

CREATE TABLE SecurityAdminRoles (
    UserName TEXT NOT NULL,
    Role TEXT NOT NULL,
    PRIMARY KEY (UserName, Role)
);
