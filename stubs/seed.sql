-- Stand-in for the company's security administrators: makes the sign-in stand-in's login
-- "admin" a security administrator who may add account types.
INSERT OR IGNORE INTO SecurityAdminRoles (UserName, Role) VALUES ('admin', 'PS Images and Account Types');
