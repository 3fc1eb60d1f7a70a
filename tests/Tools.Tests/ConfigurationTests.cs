using System;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using Microsoft.Win32;
using DorraTiaExport.Tests;
using Xunit;

namespace Tools.Tests
{
    /// <summary>Tools.ConfigurationValues: the settings kept as name/value rows, and fonts kept as text.</summary>
    public class ConfigurationTests
    {
        private static readonly string Root = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(typeof(ConfigurationTests).Assembly.Location), "..", ".."));
        private const string Server = "Data Source=(local);User ID=sa;Password=sa;Pooling=false;";

        private static void Run(string connStr, string sql)
        {
            using (SqlConnection conn = new SqlConnection(connStr))
            using (SqlCommand cmd = new SqlCommand(sql, conn))
            {
                conn.Open();
                cmd.ExecuteNonQuery();
            }
        }

        /// <summary>
        /// The settings' round trip on a database that still has the older AppSetting table: the first
        /// reading moves its rows into the AppSettings table it makes (values with their spaces), Save
        /// writes every setting there, and the next reading gives back what was saved.
        /// </summary>
        [Fact]
        public void SavedSettingsAreReadBack()
        {
            Process.Start(new ProcessStartInfo("bash", "\"" + Path.Combine(Root, "stubs", "SqlServer", "start.sh") + "\"") { UseShellExecute = false }).WaitForExit();
            string name = "ToolsTest" + Process.GetCurrentProcess().Id;
            string connStr = Server + "Initial Catalog=" + name;
            Run(Server, "CREATE DATABASE [" + name + "]");
            // The machine's mark of a finished setup would skip making AppSettings.
            Registry.LocalMachine.CreateSubKey(@"Software\ABO\1400").DeleteValue("kh", false);
            try
            {
                Run(connStr, "CREATE TABLE [dbo].[AppSetting] ([Name] nvarchar(50) NOT NULL, [Description] nvarchar(100) NULL, [TheValue] nvarchar(4000) NULL, " +
                             "[UserID] bigint NOT NULL DEFAULT (0), [ImageValue] varbinary(max) NULL, [DateValue] datetime NULL, [NumberValue] decimal(28, 10) NULL DEFAULT (0), " +
                             "CONSTRAINT [PK_AppSetting] PRIMARY KEY ([Name], [UserID]))");
                Run(connStr, "INSERT INTO AppSetting (Name, TheValue, UserID) VALUES ('SystemValue.SysTitle', N'حسابداری', 0), ('ConstValue.Sign', N'   مدیر مالی', 0)");
                DBAccess.publicValues.ConnectionString = connStr;
                using (Dialogs dialogs = new Dialogs())
                {
                    ConfigurationValues config = new ConfigurationValues("");
                    Assert.True(config.Connected);
                    Assert.Equal("حسابداری|   مدیر مالی", config.SystemValue.SysTitle + "|" + config.ConstValue.Sign);

                    config.SystemValue.SupportTel = "021-555";
                    config.BackupValue.AutoBackupAsk = true;
                    config.BackupValue.LastBackup = new DateTime(2021, 3, 21, 10, 30, 0);
                    config.ConstValue.MaxPaya = 1234567.5m;
                    config.ImportValue.MaxValues.Total = 9000000;
                    config.AcoountValue.Acc30 = "30-1";
                    config.Save();
                    config.ConstValue.PayaSerial = 42;
                    config.Save();

                    ConfigurationValues back = new ConfigurationValues(connStr);
                    Assert.True(back.Connected);
                    Assert.Equal("حسابداری|021-555|True|" + new DateTime(2021, 3, 21, 10, 30, 0) + "|1234567.5|9000000|30-1|42",
                                 string.Join("|", back.SystemValue.SysTitle, back.SystemValue.SupportTel, back.BackupValue.AutoBackupAsk, back.BackupValue.LastBackup,
                                             back.ConstValue.MaxPaya, back.ImportValue.MaxValues.Total, back.AcoountValue.Acc30, back.ConstValue.PayaSerial));
                    Assert.Empty(dialogs.Titles);
                }
            }
            finally
            {
                Registry.LocalMachine.CreateSubKey(@"Software\ABO\1400").DeleteValue("kh", false);
                SqlConnection.ClearAllPools();
                Run(Server, "ALTER DATABASE [" + name + "] SET SINGLE_USER WITH ROLLBACK IMMEDIATE; DROP DATABASE [" + name + "]");
            }
        }

        /// <summary>
        /// A font setting's round trip: Font2Str's text gives back through Str2Font the same font
        /// (name, size, styles) and colour; the older "[Font: ...]" text of Font.ToString is read
        /// too, and the MaxSize overload caps the size.
        /// </summary>
        [Fact]
        public void FontTextGivesBackTheFont()
        {
            Color color;
            using (Font font = new Font("Tahoma", 9.75f, FontStyle.Bold | FontStyle.Underline))
            using (Font back = ConfigurationValues.Str2Font(ConfigurationValues.Font2Str(font, Color.FromArgb(40, 10, 20, 30)), out color))
            {
                Assert.Equal(font.Name + "|9.75|Bold, Underline|Point", back.Name + "|" + back.Size.ToString(System.Globalization.CultureInfo.InvariantCulture) + "|" + back.Style + "|" + back.Unit);
                Assert.Equal(Color.FromArgb(40, 10, 20, 30), color);
            }
            using (Font old = ConfigurationValues.Str2Font("[Font: Name=Tahoma, Size=12, Units=3, GdiCharSet=178, GdiVerticalFont=False]", out color))
                Assert.Equal("12|Point|" + Color.Black, old.Size + "|" + old.Unit + "|" + color);
            using (Font capped = ConfigurationValues.Str2Font("Tahoma;1;14;0,0,0,255;False;False;False;Regular;Point", out color, 10))
                Assert.Equal(10, capped.Size);
        }
    }
}
