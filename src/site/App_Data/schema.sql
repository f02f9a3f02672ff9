-- Schema of the site's SQLite database; start.sh creates App_Data/database.db from it and seed.sql.
CREATE TABLE SystemSettings (
    DeltaPermissionsReport BIT NOT NULL,
    FontFamily TEXT NOT NULL,
    FontSize TEXT NOT NULL,
    EmailFromAddress TEXT NOT NULL
);

CREATE TABLE SiteLocations (
    SiteID INTEGER PRIMARY KEY,
    SiteLocation TEXT NOT NULL
);

CREATE TABLE Users (
    UserID TEXT PRIMARY KEY,
    FirstName TEXT NOT NULL,
    Surname TEXT NOT NULL,
    EmailAddress TEXT NOT NULL,
    SiteID INTEGER NOT NULL
);

CREATE TABLE SecurityAdminRoles (
    UserID TEXT NOT NULL,
    Role TEXT NOT NULL
);

CREATE TABLE SecurityGroups (
    SecurityGroupID INTEGER PRIMARY KEY,
    SecurityGroupName TEXT NOT NULL,
    ADSecurityGroup BIT NOT NULL,
    SiteID INTEGER NOT NULL
);

CREATE TABLE SecurityGroupMembership (
    SecurityGroupID INTEGER NOT NULL,
    UserID TEXT NOT NULL
);

CREATE TABLE PasswordStrengthPolicy (
    PasswordStrengthPolicyID INTEGER PRIMARY KEY,
    MinimumLowerCaseCharacters INTEGER NOT NULL,
    MinimumUpperCaseCharacters INTEGER NOT NULL,
    MinimumNumericCharacters INTEGER NOT NULL,
    MinimumSymbolCharacters INTEGER NOT NULL,
    PreferredPasswordLength INTEGER NOT NULL,
    RequiresUpperAndLowerCase BIT NOT NULL,
    CalculationWeightings TEXT NOT NULL,
    PasswordStrengthCompliance TEXT NOT NULL,
    ComplianceMandatory BIT NOT NULL
);

CREATE TABLE PasswordLists (
    PasswordListID INTEGER PRIMARY KEY,
    PasswordList TEXT NOT NULL,
    TreePath TEXT NOT NULL,
    ImageFileName TEXT NOT NULL DEFAULT '',
    PasswordStrengthPolicyID INTEGER NOT NULL
);

CREATE TABLE Passwords (
    PasswordID INTEGER PRIMARY KEY,
    PasswordListID INTEGER NOT NULL,
    Title TEXT NOT NULL,
    Description TEXT NOT NULL,
    ImageFileName TEXT NOT NULL DEFAULT ''
);

-- One access record: a user (UserID) or a security group (SecurityGroupID) holds View ('V') or
-- Modify ('M') on a password. ExpiresAt is '' for access that never expires.
CREATE TABLE PasswordsACL (
    PasswordACLID INTEGER PRIMARY KEY AUTOINCREMENT,
    PasswordID INTEGER NOT NULL,
    PasswordListID INTEGER NOT NULL,
    UserID TEXT,
    SecurityGroupID INTEGER,
    Permissions TEXT NOT NULL,
    ExpiresAt TEXT NOT NULL DEFAULT '',
    ExpiresOnPasswordChange BIT NOT NULL DEFAULT 0,
    Notes TEXT NOT NULL DEFAULT '',
    OneTimeAccess BIT NOT NULL DEFAULT 0,
    ResetOnExpiry BIT NOT NULL DEFAULT 0
);
