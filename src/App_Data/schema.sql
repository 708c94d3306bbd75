-- The address book's tables (PostgreSQL).
CREATE TABLE IF NOT EXISTS AddressBook (
    AddressBookID serial PRIMARY KEY,
    UserID text NOT NULL,
    FullName text NOT NULL,
    EmailAddress text NOT NULL DEFAULT '',
    Company text NOT NULL DEFAULT '',
    BusinessPhone text NOT NULL DEFAULT '',
    PersonalPhone text NOT NULL DEFAULT '',
    GlobalContact boolean NOT NULL DEFAULT false,
    Passphrase text NOT NULL DEFAULT ''
);

CREATE TABLE IF NOT EXISTS GridLayouts (
    UserID text NOT NULL,
    GridName text NOT NULL,
    Layout text NOT NULL,
    PRIMARY KEY (UserID, GridName)
);
