-- AfterDatabaseCreate: the rows a new company needs before it is first opened. Common.CreateNewDB
-- runs it after Create_Database and then adds Company.SysName and Company.Title itself.
-- Units of measure (SmallLists Type 1).
INSERT INTO SmallLists ([Type], Title, OrderBy) VALUES (1, N'عدد', 1)
INSERT INTO SmallLists ([Type], Title, OrderBy) VALUES (1, N'کیلوگرم', 2)
INSERT INTO SmallLists ([Type], Title, OrderBy) VALUES (1, N'تن', 3)
INSERT INTO SmallLists ([Type], Title, OrderBy) VALUES (1, N'متر', 4)
INSERT INTO SmallLists ([Type], Title, OrderBy) VALUES (1, N'لیتر', 5)
GO
-- Company settings read by the program's own SQL (sell orders are kept in kilograms).
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Company.SellFactor.UnitMultiply', N'1', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Company.SellFactor.AllSameUnit', N'True', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) SELECT 'Company.SellFactor.Unit', CAST(MIN(ID) AS nvarchar(20)), 0 FROM SmallLists WHERE [Type] = 1 AND Title = N'کیلوگرم'
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Company.TarikhShamsi', N'True', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Company.TarikhBaGharn', N'True', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Company.PriceUnit', N'ریال', 0)
-- The forms' background colour (opaque white; 0 would be transparent, which a form cannot take).
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Visuals.Background.Color1', N'-1', 0)
-- Poultry settings whose boxes in the poultry options take no 0: the values those boxes start with.
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Chicken.MaxAddressLenght', N'145', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Chicken.EditByListDays', N'7', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Chicken.DailyTaskDays', N'5', 0)
INSERT INTO AppSetting ([Name], TheValue, UserID) VALUES ('Chicken.WeightUp', N'100', 0)
GO
-- The first user, the system manager, with an empty password. AccIIdentity keeps in Password the
-- UTF-7 text of the Triple DES key that PasswordDeriveBytes.CryptDeriveKey (SHA1, 192 bits)
-- derives from the password; OldPassword is the salt handed to PasswordDeriveBytes.
INSERT INTO SecUser (UserName, [Name], Family, [Password], OldPassword, IsAdminUser, AccessDocumentsEditByDay, UpdateDate, Updater)
VALUES (N'مدير سيستم', N'مدير سيستم', N'', N'Ö|º%ÙabC&ßéåE¼¤', N'', 1, -1, GETDATE(), 0)
GO
-- The placeholder voucher (ID 0) the forms load for an empty voucher.
EXEC [dbo].[AccAddZeroRows]
GO
