-- Seed data: a remote-site security administrator (the signed-in account in web.config), users and
-- groups at Internal (site 0) and Brisbane (site 1), two password lists and some existing access.
INSERT INTO SystemSettings VALUES (1, 'Segoe UI, Arial, sans-serif', '13px', 'passwords@example.com');

INSERT INTO SiteLocations VALUES (1, 'Brisbane');
INSERT INTO SiteLocations VALUES (2, 'Sydney');

INSERT INTO Users VALUES ('corp\jadmin', 'Jane', 'Admin', 'jane.admin@example.com', 1);
INSERT INTO Users VALUES ('corp\bsmith', 'Bob', 'Smith', 'bob.smith@example.com', 0);
INSERT INTO Users VALUES ('corp\cjones', 'Carol', 'Jones', 'carol.jones@example.com', 0);
INSERT INTO Users VALUES ('corp\dlee', 'David', 'Lee', 'david.lee@example.com', 1);
INSERT INTO Users VALUES ('corp\ewong', 'Emma', 'Wong', 'emma.wong@example.com', 1);
INSERT INTO Users VALUES ('corp\fbrown', 'Frank', 'Brown', 'frank.brown@example.com', 0);

INSERT INTO SecurityAdminRoles VALUES ('corp\jadmin', 'PS Password Lists');

INSERT INTO SecurityGroups VALUES (1, 'Domain Admins', 1, 0);
INSERT INTO SecurityGroups VALUES (2, 'Helpdesk', 0, 0);
INSERT INTO SecurityGroups VALUES (3, 'Brisbane IT', 1, 1);
INSERT INTO SecurityGroups VALUES (4, 'Brisbane Contractors', 0, 1);

INSERT INTO SecurityGroupMembership VALUES (3, 'corp\jadmin');
INSERT INTO SecurityGroupMembership VALUES (3, 'corp\dlee');
INSERT INTO SecurityGroupMembership VALUES (2, 'corp\bsmith');

INSERT INTO PasswordStrengthPolicy VALUES (1, 1, 1, 1, 1, 12, 1, '25;25;25;25', 'Strong', 0);

INSERT INTO PasswordLists VALUES (1, 'Network Devices', '\Infrastructure\Network Devices', '', 1);
INSERT INTO PasswordLists VALUES (2, 'Web Servers', '\Infrastructure\Web Servers', '', 1);

INSERT INTO Passwords VALUES (1, 1, 'Core Switch', 'Admin account of the core switch', '');
INSERT INTO Passwords VALUES (2, 1, 'Edge Router', 'Enable password of the edge router', '');
INSERT INTO Passwords VALUES (3, 1, 'Firewall', 'Firewall management console', '');
INSERT INTO Passwords VALUES (4, 1, 'Wireless Controller', 'Wireless controller admin', '');
INSERT INTO Passwords VALUES (5, 2, 'IIS Service Account', 'Application pool identity', '');
INSERT INTO Passwords VALUES (6, 2, 'Web Deploy', 'Deployment account', '');

INSERT INTO PasswordsACL (PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions) VALUES (1, 1, 'corp\bsmith', NULL, 'V');
INSERT INTO PasswordsACL (PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions) VALUES (2, 1, 'corp\bsmith', NULL, 'M');
INSERT INTO PasswordsACL (PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions) VALUES (3, 1, NULL, 1, 'M');
INSERT INTO PasswordsACL (PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions) VALUES (4, 1, NULL, 2, 'V');
INSERT INTO PasswordsACL (PasswordID, PasswordListID, UserID, SecurityGroupID, Permissions) VALUES (5, 2, 'corp\dlee', NULL, 'V');
