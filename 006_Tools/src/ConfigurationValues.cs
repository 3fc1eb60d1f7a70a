/*
 * Holds the program's application settings in memory, seeds them with built-in defaults,
 * overwrites them from the AppSettings table and writes them back on demand. The constructor first
 * fills the five setting structs with defaults. It then calls CreateAppSettings, which checks a
 * registry marker and, on a first run, creates AppSettings in SQL Server and moves rows over from
 * an older AppSetting table. Next it loads every row with UserID 0 and maps each row's Name, such
 * as "ConstValue.MaxPaya", onto the matching struct field, parsing the text as needed. Save
 * reverses this: it reloads those rows, inserts or updates one row per field through SaveValue,
 * and pushes the changes with a SqlDataAdapter. Separate static helpers convert fonts and colors
 * to and from strings for storage.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using AccWinData;
using DorraTia;
using DBAccess;
using Microsoft.Win32;

namespace Tools
{
	/// <summary>
	/// One instance carries a full set of settings in plain public struct fields, so callers read
	/// and assign members directly. Settings are read once, in the constructor, and nothing goes
	/// back to the database until Save is called.
	/// </summary>
	public class ConfigurationValues
	{
		/// <summary>
		/// General system and support texts. Every field except OstanID has a setting name of the
		/// form "SystemValue.&lt;field&gt;" that the constructor reads and Save writes.
		/// </summary>
		public struct SystemInfo
		{
			/// <summary>
			/// Set to 0 by the constructor; no setting row is read or written for it here.
			/// </summary>
			public long OstanID;
			public string SysTitle;
			public string SupportText;
			public string SupportTel;
			public string SupportFax;
			public string SupportEmail;
         /// <summary>
         /// Defaults to "Background1.jpg" and is trimmed when read back.
         /// </summary>
         public string BackgroundFile;
		}

		/// <summary>
		/// Backup scheduling state, stored under names "BackupValue.&lt;field&gt;". Save writes the
		/// numbers, the flag and the date with ToString. The loader reads them back with
		/// short.Parse, bool.Parse, DateTime.Parse and int.Parse, so the stored text must stay in a
		/// form those parsers accept.
		/// </summary>
		public struct BackupInfo
		{
			public short AutoBackupDays;
			public short AutoBackupDist;
			public bool AutoBackupAsk;
			/// <summary>
			/// Stays DateTime.MinValue until a row supplies a date. Save writes it with
			/// DateTime.ToString and the loader reads it with DateTime.Parse, both in the current
			/// culture, so the text round-trips only while the culture stays the same.
			/// </summary>
			public DateTime LastBackup;
			/// <summary>
			/// Kept exactly as stored, without trimming, so leading or trailing spaces in the row
			/// survive. Defaults to the root of drive C.
			/// </summary>
			public string Path;
         /// <summary>
         /// Defaults to -1 until a "BackupValue.LastChangeScriptExecuted" row is read.
         /// </summary>
         public int LastChangeScriptExecuted;
		}
		/// <summary>
		/// Payroll and payment constants stored under "ConstValue.&lt;field&gt;". Decimal fields go
		/// through decimal.Parse, counts through int.Parse and PayaSerial through long.Parse. Sign,
		/// PayaName and PayaShaba are taken untrimmed; the rest are trimmed.
		/// </summary>
		public struct ConstInfo
		{
			public decimal MaxEydi;//حداکثر مبلغ عیدی
			public decimal EydiBedonMaliat;//میزان عیدی معاف از مالیات
			public decimal MaliatEydi;//درصد مالیات عیدی
			/// <summary>
			/// The default starts with a run of spaces. The value is never trimmed on load or save,
			/// so that padding is kept.
			/// </summary>
			public string Sign;//امضا در دستورپرداخت
			public string RadifEtebar;//شماره ردیف بودجه
			public decimal KhataBarayeAfzayesh;//درصد حداکثر خطای مجاز برای افزایش فوق العاده در دستورپرداخت
			public decimal TazakorBarayeAfzayesh;//درصد تذکر (اخطار) برای افزایش فوق العاده در دستورپرداخت
			public decimal MaxPaya;//حداکثر مبلغ برای پایا
			public int MaxPayaRows;//حداکثر تعداد ردیف برای پایا
			public string PayaName;//نام مخصوص فرایل پایا
			public string PayaShaba;//شماره شبا مخصوص فایل پایا
			public long PayaSerial;//شماره سریال فایل پایا
			public int MaxErrors; //حداکثر ترازها در سند حسابداری
			public int MaxDaysImport;   //حداکثر روزهای خلاف در زمان ایمپورت
			/// <summary>
			/// A semicolon-separated list of numbers; the default runs from 10 to 100 in steps of 5
			/// except for 15, then ends with 0. It is trimmed on both load and save.
			/// </summary>
			public string SearchPersonAamr;//آمرهایی که در جستجوی اشخاص نشان داده می شوند
		}
		/// <summary>
		/// Import checks stored under "ImportValue.&lt;field&gt;"; the nested limits are stored
		/// under "ImportValue.MaxValues.&lt;field&gt;".
		/// </summary>
		public struct ImportInfo
		{
			/// <summary>
			/// Nested struct. An assignment such as ImportValue.MaxValues.Mabna = x changes this
			/// instance only because both levels are fields; through a property the compiler would
			/// reject it.
			/// </summary>
			public MaxValuesInfo MaxValues;
			public bool CreateLog;
			/// <summary>
			/// Integer setting next to the ControlWithPrev flag; it defaults to 2 and is read with
			/// int.Parse.
			/// </summary>
			public int ControlWithPrevValue;
			public bool ControlWithPrev;
			public bool ControlWithMax;
			/// <summary>
			/// Defaults to true. The other three flags in this struct default to false.
			/// </summary>
			public bool LowMemory;
		}
		/// <summary>
		/// Per-item upper limits held as longs. The constructor sets every item to 1000000 except
		/// the four totals at the end (JameDaryafti, JameDaryaftiKhales, JameKosor, Total), which
		/// default to 6000000. Each item has a matching "ImportValue.MaxValues.&lt;field&gt;" row.
		/// </summary>
		public struct MaxValuesInfo
		{
			public long Mabna;
			public long Sanavati;
			public long FogShoghl;
			public long TafavotTatbig;
			public long TafavotHamtarazi;
			public long SakhtiMohit;
			public long FoghBadiAboHava;
			public long FoghTashilat;
			public long FoghMahalKhedmat;
			public long NobatKari;
			public long FoghVijeh;
			public long HaghBarjesteghi;
			public long KomakAyeleh;
			public long KomakOlad;
			public long FogJazb;
			public long TafavotHadaghal;
			public long FoghTadil;
			public long HaghMasoliat;
			public long FoghMahroom;
			public long FogMakhsos;
			public long FoghKharej;
			public long HaghMatab;
			public long HaghNavarMarzi;
			public long TafavotGhoroh;
			public long HaghAshaeh;
			public long FoghKhas;
			public long FoghSarparasti;
			public long FoghModiriat;
			public long FoghIsarghari;
			public long BazDolat;
			public long BimeTaminDolat;
			public long BimeDarmaniDolat;
			public long BazDolatKeshavarzi;
			public long SayerPardakhti;
			public long Maliat;
			public long BazKarmand;
			public long BimeTaminKarmand;
			public long BimeDarmaniKarmand;
			public long BazKarmandKeshavarzi;
			public long MahAvvalVaSayer;
			public long SayerKosor;
			public long JameDaryafti;
			public long JameDaryaftiKhales;
			public long JameKosor;
			public long Total;
		}

		/// <summary>
		/// Account codes stored as text under "AcoountValue.&lt;field&gt;". The defaults are
		/// hyphenated codes such as "20-19", and many fields share one code. Each M field defaults
		/// to the code of the plain field with the same number, and every Acc2019 variant defaults
		/// to "20-19". Values are assigned exactly as stored.
		/// </summary>
		public struct AcoountInfo
		{
			public string Acc1080;
			public string Acc1090;
			public string Acc30;
			public string Acc31;
			public string Acc33;
			public string Acc35;
			public string Acc40;
			public string Acc50;
			public string Acc60;
			public string Acc70;
			public string Acc80;
			public string Acc85;
			public string Acc90;
			public string Acc2001;
			public string Acc2002;
			public string Acc2003;
			public string Acc2004;
			public string Acc2005;
			public string Acc2006;
			public string Acc2007;
			public string Acc2008;
			public string Acc2009;
			public string Acc2010;
			public string Acc2011;
			public string Acc2012;
			public string Acc2013;
			public string Acc2014;
			public string Acc2015;
			public string Acc2016;
			public string Acc2017;
			public string Acc2018;
			public string Acc2019;
			public string Acc2025;
			public string Acc2026;
			public string Acc2027;
			public string Acc2028;
			public string Acc2029;
			public string Acc2019Ashayeh;
			public string Acc2019Barjesteghi;
			public string Acc2019Grouh;
			public string Acc2019Isarghari;
			public string Acc2019JazbMahroom;
			public string Acc2019Khas;
			public string Acc2019Marzi;
			public string Acc2019Masoliat;
			public string Acc2027Dolat;
			public string Acc2019Sarparasti;
			public string Acc2001M;
			public string Acc2002M;
			public string Acc2003M;
			public string Acc2004M;
			public string Acc2005M;
			public string Acc2006M;
			public string Acc2008M;
			public string Acc2009M;
			public string Acc2010M;
			public string Acc2011M;
			public string Acc2012M;
			public string Acc2013M;
			public string Acc2014M;
			public string Acc2015M;
			public string Acc2016M;
			public string Acc2017M;
			public string Acc2019M;
			public string Acc2019MIsarghari;
			public string Acc2019MModiriat;
			public string Acc2019MNeshan;
			public string Acc2019MToseye;
			public string Acc2019MJang;
			public string Acc2019MSayerAhkam;

		}

		/// <summary>
		/// Set to true only after the AppSettings rows are filled without a SqlException. It stays
		/// false when CreateAppSettings returns false or the query fails, and in those cases every
		/// setting keeps its default.
		/// </summary>
		public bool Connected = false;

		/// <summary>
		/// The setting groups are structs held in fields. A caller that copies one into a local
		/// variable and changes it alters only the copy, so changes must be made through these
		/// fields before Save is called.
		/// </summary>
		public ConfigurationValues.SystemInfo SystemValue;
		public ConfigurationValues.BackupInfo BackupValue;
		public ConfigurationValues.ConstInfo ConstValue;
		public ConfigurationValues.ImportInfo ImportValue;
		public ConfigurationValues.AcoountInfo AcoountValue;
		/// <summary>
		/// Shared by all instances. It holds the ticks value read from the registry marker, or
		/// DateTime.Now.Ticks when CreateAppSettings has just prepared the database, and stays 0 if
		/// neither step has run.
		/// </summary>
		public static long InstallTime;
		/// <summary>
		/// Shared date that SaveValue writes into the DateValue column of rows it adds; it is
		/// exposed through NullDate.
		/// </summary>
		private static DateTime nullDate = new DateTime(2000, 1, 1, 0, 0, 0);

      /// <summary>
      /// Parses like the two-argument overload, then caps the size. Example: a stored size of 18
      /// with MaxSize 14 gives a new font of size 14 with the same name, style, unit and character
      /// set; a size of 12 is returned unchanged.
      /// </summary>
      public static Font Str2Font(string FontStr, out Color c, int MaxSize)
      {
         Font f = Str2Font(FontStr, out c);
         if (f.Size > MaxSize)
            f = new Font(f.Name, MaxSize, f.Style, f.Unit, f.GdiCharSet);
         return f;
      }
      /// <summary>
      /// Accepts two layouts. If the first token, splitting on ':', '=' or ',', is "[Font", the
      /// string is read as key and value pairs. Otherwise it is split on ';' and used only if it
      /// has exactly nine parts, the layout Font2Str writes. Any other string gives the defaults
      /// below, and c stays black in every case except the nine-part layout.
      /// </summary>
      public static Font Str2Font(string FontStr, out Color c)
      {
         c = Color.Black;
         // Split for the old layout. For example "[Font: Name=Tahoma, Size=10,
         // GdiVerticalFont=False]" gives "[Font", " Name", "Tahoma", " Size", "10", "
         // GdiVerticalFont", "False]". The last key matches no case and is ignored, bracket and
         // all.
         string[] fntStr = FontStr.Split(":=,".ToCharArray());
         // Defaults used for anything the string does not supply: the font named "B Trafficq" at
         // 12, regular style, point units.
         string Name = "B Trafficq";
         float Size = 12;
         FontStyle Style = FontStyle.Regular;
         GraphicsUnit Unit = GraphicsUnit.Point;
         byte GdiCharSet = 178;
         bool Bold = false;
         bool Italic = false;
         bool Strikeout = false;
         bool Underline = false;
         // The match is exact and case-sensitive, so the string must begin with "[Font" followed
         // directly by one of the separators.
         if (fntStr[0] == "[Font") //Old Method
         {
            // Stops one token short of the end because each key reads its value from the token
            // after it. Keys are trimmed before matching, but values are used as they are; values
            // come out clean only because each follows '=' directly.
            for (int i = 1; i < fntStr.Length - 1; i++)
            {
               switch ((fntStr[i]).Trim())
               {
                  case "Name":
                     Name = fntStr[i + 1];
                     break;
                  case "Size":
                     // Size, Italic and Underline use Parse and throw on text they cannot read,
                     // and the exception reaches the caller. The other keys use TryParse or fall
                     // back to Enum.Parse.
                     Size = float.Parse(fntStr[i + 1]);
                     break;
                  case "Style":
                     int istyle;
                     // Accepts either the numeric enum value or its name, so "1" and "Bold" both
                     // give FontStyle.Bold.
                     if (int.TryParse(fntStr[i + 1], out istyle))
                        Style = (FontStyle)istyle;
                     else
                        Style = (FontStyle)Enum.Parse(Style.GetType(), fntStr[i + 1]);
                     break;
                  case "Units":
                     int iUnit;
                     // Same rule as Style: "3" and "Point" both give GraphicsUnit.Point.
                     if (int.TryParse(fntStr[i + 1], out iUnit))
                        Unit = (GraphicsUnit)iUnit;
                     else
                        Unit = (GraphicsUnit)Enum.Parse(Unit.GetType(), fntStr[i + 1]);
                     break;
                  case "GdiCharSet":
                     // If the text cannot be read, TryParse sets GdiCharSet to 0, not to the
                     // default set above.
                     byte.TryParse(fntStr[i + 1], out GdiCharSet);
                     break;
                  case "Bold":
                     // If the text cannot be read, Bold becomes false.
                     bool.TryParse(fntStr[i + 1], out Bold);
                     break;
                  case "Italic":
                     Italic = bool.Parse(fntStr[i + 1]);
                     break;
                  case "Underline":
                     Underline = bool.Parse(fntStr[i + 1]);
                     break;
               }
            }
         }
         else
         {
            // The layout written by Font2Str is
            // name;boldflag;size;color;strikeout;underline;italic;style;unit. The color part uses
            // commas, not semicolons, so it stays a single part.
            string[] fontvalues = FontStr.Split(";".ToCharArray());
            if (fontvalues.Length == 9)
            {
               Name = fontvalues[0];
               // Part 1 is the bold flag, "2" or "1", read into Size as scratch space. Any value
               // other than 1 sets Bold, including unreadable text, which TryParse turns into 0.
               float.TryParse(fontvalues[1], out Size);
               Bold = Size == 1 ? false : true;
               // The real size then overwrites Size. If it cannot be read, Size becomes 0, and the
               // Font constructor at the end throws an ArgumentException for that size.
               float.TryParse(fontvalues[2], out Size);
               c = Str2Color(fontvalues[3]);
               bool.TryParse(fontvalues[4], out Strikeout);
               bool.TryParse(fontvalues[5], out Underline);
               bool.TryParse(fontvalues[6], out Italic);
               // Enum.Parse accepts the comma list that FontStyle.ToString writes, such as "Bold,
               // Italic". Unlike the flag parts, these two parts throw on text they cannot read.
               Style = (FontStyle)Enum.Parse(Style.GetType(), fontvalues[7]);
               Unit = (GraphicsUnit)Enum.Parse(Unit.GetType(), fontvalues[8]);
               // The flags are ORed onto the parsed style, so a Bold flag on a style that already
               // contains Bold changes nothing.
               if (Bold)
                  Style |= FontStyle.Bold;
               if (Strikeout)
                  Style |= FontStyle.Strikeout;
               if (Underline)
                  Style |= FontStyle.Underline;
               if (Italic)
                  Style |= FontStyle.Italic;
            }
         }
         // GdiCharSet is passed for both layouts, but only the old layout can change it.
         return new Font(Name, Size, Style, Unit, GdiCharSet);
      }
      /// <summary>
      /// Writes red, green, blue and alpha in that order, so opaque red becomes "255,0,0,255".
      /// </summary>
      private static string Color2Str(Color c)
      {
         return c.R + "," + c.G + "," + c.B + "," + c.A;
      }
      /// <summary>
      /// Reverses Color2Str: it reads the four numbers as R, G, B, A and passes them to
      /// Color.FromArgb with alpha first, so "255,0,0,255" gives opaque red. A string without
      /// exactly four parts gives all zeros, which is fully transparent black. An unreadable part
      /// becomes 0, and a value outside 0 to 255 makes Color.FromArgb throw.
      /// </summary>
      private static Color Str2Color(string s)
      {
         string[] colorValue = s.Split(",".ToCharArray());
         int r = 0, g = 0, b = 0, a = 0;
         if (colorValue.Length == 4)
         {
            int.TryParse(colorValue[0], out r);
            int.TryParse(colorValue[1], out g);
            int.TryParse(colorValue[2], out b);
            int.TryParse(colorValue[3], out a);
         }
         return Color.FromArgb(a, r, g, b);
      }
      /// <summary>
      /// Produces the nine-part layout that Str2Font reads back. Example: 10-point bold Tahoma in
      /// opaque black gives "Tahoma;2;10;0,0,0,255;False;False;False;Bold;Point". The size is
      /// formatted in the current culture, which matches float.TryParse on reading under the same
      /// culture.
      /// </summary>
      public static string Font2Str(Font f, Color c)
      {
         return f.Name + ";" + (f.Bold ? "2" : "1") + ";" + f.Size + ";" + Color2Str(c) + ";" + f.Strikeout + ";" + f.Underline + ";" + f.Italic + ";" + f.Style + ";" + f.Unit;
      }

      /// <summary>
      /// When ConnStr is not empty it replaces the connection string of the connection that
      /// publicValues.GetConnection returns; an empty ConnStr keeps that connection's own string,
      /// and a null one throws at the Length check. Defaults are assigned first, so every field has
      /// a value even if the database cannot be read or a row fails to parse.
      /// </summary>
      public ConfigurationValues(string ConnStr)
		{
			#region Assign Initial Values
			SystemValue.OstanID = 0;
			SystemValue.SysTitle = "سیستم پرداخت حقوق متمرکز";
         SystemValue.BackgroundFile = "Background1.jpg";
			SystemValue.SupportText = "";
			SystemValue.SupportTel = "";
			SystemValue.SupportFax = "";
			SystemValue.SupportEmail = "";

			// Both backup numbers are shorts, so stored values must fit short.Parse's range of
			// -32768 to 32767.
			BackupValue.AutoBackupDays = 10; ;
			BackupValue.AutoBackupDist = 240;
			BackupValue.AutoBackupAsk = false;
			BackupValue.LastBackup = DateTime.MinValue;
			BackupValue.Path = "c:\\";
         BackupValue.LastChangeScriptExecuted = -1;

			ConstValue.MaxEydi = 2500000;
			ConstValue.EydiBedonMaliat = 2270000;

			ConstValue.MaliatEydi = 10;
			ConstValue.Sign = @"                  معاون خزانه";
			ConstValue.RadifEtebar = "550000";
			ConstValue.TazakorBarayeAfzayesh = 10;
			ConstValue.KhataBarayeAfzayesh = 20;
			ConstValue.MaxPaya = 500000000;
			ConstValue.MaxPayaRows = 500;
			ConstValue.MaxErrors = 2000;
			ConstValue.MaxDaysImport = 20;
			ConstValue.SearchPersonAamr = "10;20;25;30;35;40;45;50;55;60;65;70;75;80;85;90;95;100;0";
         ConstValue.PayaName = "";
         ConstValue.PayaShaba = "IR000000000000000000000000";
         ConstValue.PayaSerial = 0;

			ImportValue.CreateLog = false;
			ImportValue.ControlWithPrevValue = 2;
			ImportValue.ControlWithPrev = false;
			ImportValue.ControlWithMax = false;
			ImportValue.LowMemory = true;

			ImportValue.MaxValues.Mabna = 1000000;
			ImportValue.MaxValues.Sanavati = 1000000;
			ImportValue.MaxValues.FogShoghl = 1000000;
			ImportValue.MaxValues.TafavotTatbig = 1000000;
			ImportValue.MaxValues.TafavotHamtarazi = 1000000;
			ImportValue.MaxValues.SakhtiMohit = 1000000;
			ImportValue.MaxValues.FoghBadiAboHava = 1000000;
			ImportValue.MaxValues.FoghTashilat = 1000000;
			ImportValue.MaxValues.FoghMahalKhedmat = 1000000;
			ImportValue.MaxValues.NobatKari = 1000000;
			ImportValue.MaxValues.FoghVijeh = 1000000;
			ImportValue.MaxValues.HaghBarjesteghi = 1000000;
			ImportValue.MaxValues.KomakAyeleh = 1000000;
			ImportValue.MaxValues.KomakOlad = 1000000;
			ImportValue.MaxValues.FogJazb = 1000000;
			ImportValue.MaxValues.TafavotHadaghal = 1000000;
			ImportValue.MaxValues.FoghTadil = 1000000;
			ImportValue.MaxValues.HaghMasoliat = 1000000;
			ImportValue.MaxValues.FoghMahroom = 1000000;
			ImportValue.MaxValues.FogMakhsos = 1000000;
			ImportValue.MaxValues.FoghKharej = 1000000;
			ImportValue.MaxValues.HaghMatab = 1000000;
			ImportValue.MaxValues.HaghNavarMarzi = 1000000;
			ImportValue.MaxValues.TafavotGhoroh = 1000000;
			ImportValue.MaxValues.HaghAshaeh = 1000000;
			ImportValue.MaxValues.FoghKhas = 1000000;
			ImportValue.MaxValues.FoghSarparasti = 1000000;
			ImportValue.MaxValues.FoghModiriat = 1000000;
			ImportValue.MaxValues.FoghIsarghari = 1000000;

			ImportValue.MaxValues.BazDolat = 1000000;
			ImportValue.MaxValues.BimeTaminDolat = 1000000;
			ImportValue.MaxValues.BimeDarmaniDolat = 1000000;
			ImportValue.MaxValues.BazDolatKeshavarzi = 1000000;
			ImportValue.MaxValues.SayerPardakhti = 1000000;
			ImportValue.MaxValues.Maliat = 1000000;
			ImportValue.MaxValues.BazKarmand = 1000000;
			ImportValue.MaxValues.BimeTaminKarmand = 1000000;
			ImportValue.MaxValues.BimeDarmaniKarmand = 1000000;
			ImportValue.MaxValues.BazKarmandKeshavarzi = 1000000;
			ImportValue.MaxValues.MahAvvalVaSayer = 1000000;
			ImportValue.MaxValues.SayerKosor = 1000000;
			ImportValue.MaxValues.JameDaryafti = 6000000;
			ImportValue.MaxValues.JameDaryaftiKhales = 6000000;
			ImportValue.MaxValues.JameKosor = 6000000;
			ImportValue.MaxValues.Total = 6000000;

			AcoountValue.Acc1080 = "10-80";
			AcoountValue.Acc1090 = "10-90";
			AcoountValue.Acc30 = "30";
			AcoountValue.Acc31 = "31";
			AcoountValue.Acc33 = "33";
			AcoountValue.Acc35 = "35";
			AcoountValue.Acc40 = "40";
			AcoountValue.Acc50 = "50";
			AcoountValue.Acc60 = "60";
			AcoountValue.Acc70 = "70";
			AcoountValue.Acc80 = "80";
			AcoountValue.Acc85 = "85";
			AcoountValue.Acc90 = "90";
			AcoountValue.Acc2001 = "20-01";
			AcoountValue.Acc2002 = "20-02";
			AcoountValue.Acc2003 = "20-03";
			AcoountValue.Acc2004 = "20-04";
			AcoountValue.Acc2005 = "20-05";
			AcoountValue.Acc2006 = "20-06";
			AcoountValue.Acc2007 = "20-07";
			AcoountValue.Acc2008 = "20-08";
			AcoountValue.Acc2009 = "20-09";
			AcoountValue.Acc2010 = "20-10";
			AcoountValue.Acc2011 = "20-11";
			AcoountValue.Acc2012 = "20-12";
			AcoountValue.Acc2013 = "20-13";
			AcoountValue.Acc2014 = "20-14";
			AcoountValue.Acc2015 = "20-15";
			AcoountValue.Acc2016 = "20-16";
			AcoountValue.Acc2017 = "20-17";
			AcoountValue.Acc2018 = "20-18";
			AcoountValue.Acc2019 = "20-19";
			AcoountValue.Acc2025 = "20-25";
			AcoountValue.Acc2026 = "20-26";
			AcoountValue.Acc2027 = "20-27";
			AcoountValue.Acc2028 = "20-28";
			AcoountValue.Acc2029 = "20-29";
			AcoountValue.Acc2019Ashayeh = "20-19";
			AcoountValue.Acc2019Barjesteghi = "20-19";
			AcoountValue.Acc2019Grouh = "20-19";
			AcoountValue.Acc2019Isarghari = "20-19";
			AcoountValue.Acc2019JazbMahroom = "20-19";
			AcoountValue.Acc2019Khas = "20-19";
			AcoountValue.Acc2019Marzi = "20-19";
			AcoountValue.Acc2019Masoliat = "20-19";
			AcoountValue.Acc2027Dolat = "20-27";
			AcoountValue.Acc2019Sarparasti = "20-19";
			AcoountValue.Acc2001M = "20-01";
			AcoountValue.Acc2002M = "20-02";
			AcoountValue.Acc2003M = "20-03";
			AcoountValue.Acc2004M = "20-04";
			AcoountValue.Acc2005M = "20-05";
			AcoountValue.Acc2006M = "20-06";
			AcoountValue.Acc2008M = "20-08";
			AcoountValue.Acc2009M = "20-09";
			AcoountValue.Acc2010M = "20-10";
			AcoountValue.Acc2011M = "20-11";
			AcoountValue.Acc2012M = "20-12";
			AcoountValue.Acc2013M = "20-13";
			AcoountValue.Acc2014M = "20-14";
			AcoountValue.Acc2015M = "20-15";
			AcoountValue.Acc2016M = "20-16";
			AcoountValue.Acc2017M = "20-17";
			AcoountValue.Acc2019M = "20-19";
			AcoountValue.Acc2019MIsarghari = "20-19";
			AcoountValue.Acc2019MModiriat = "20-19";
			AcoountValue.Acc2019MNeshan = "20-19";
			AcoountValue.Acc2019MToseye = "20-19";
			AcoountValue.Acc2019MJang = "20-19";
			AcoountValue.Acc2019MSayerAhkam = "20-19";
			#endregion

			#region Read Current Values
			// This connection is used only for its connection string and for Fill.
			// CreateAppSettings opens its own connection from the same string, and the adapter
			// opens and closes this one itself.
			SqlConnection cnn = publicValues.GetConnection(10);
			if (ConnStr.Length > 0)
				cnn.ConnectionString = ConnStr;
			SqlCommand cmd = new SqlCommand();
			SqlDataAdapter da = new SqlDataAdapter();
			dsApplication.AppSettingsDataTable dt = new dsApplication.AppSettingsDataTable();
			// Stops before any query when CreateAppSettings fails, which leaves Connected false
			// and every field at its default.
			if (!CreateAppSettings(cnn.ConnectionString))
				return;
			cmd.Connection = cnn;
			// Reads only the global rows, those with UserID 0.
			cmd.CommandText = "Select * from AppSettings WITH(NOLOCK) where UserID=0";
			da.SelectCommand = cmd;
			try
			{
				// Fill opens the closed connection and closes it again afterwards; the Close and
				// Dispose calls that follow release the objects. Exceptions other than
				// SqlException are not caught here and escape the constructor.
				da.Fill(dt);
				cnn.Close(); cnn.Dispose(); cmd.Dispose(); da.Dispose();
				Connected = true;
			}
			catch (SqlException ex)
			{
				// Shows the full exception text and stops, leaving every field at its default.
				DalsaTor.Show("خطا در ارتباط با SQL-Server\nاطلاعات فنی:\n" + ex.ToString());
				this.Connected = false;
				return;
			}

			// Each row sets at most one field, matched by name. A later row overwrites an earlier
			// one with the same name, and names that match no case are ignored.
			foreach (dsApplication.AppSettingsRow r in dt)
			{
				// The try covers one row at a time, so an unparsable value is reported and the
				// loop moves on. The field it targeted keeps its default or the value from an
				// earlier row.
				try
				{
					// Name is a fixed-width char(50) column in the table CreateAppSettings
					// creates, so names come back padded with spaces and must be trimmed before
					// matching.
					switch (r.Name.Trim())
					{
						#region SystemValue

						case "SystemValue.SysTitle": SystemValue.SysTitle = r.TheValue.Trim(); break;

						case "SystemValue.SupportText": SystemValue.SupportText = r.TheValue.Trim(); break;

						case "SystemValue.SupportTel": SystemValue.SupportTel = r.TheValue.Trim(); break;

						case "SystemValue.SupportFax": SystemValue.SupportFax = r.TheValue.Trim(); break;

						case "SystemValue.SupportEmail": SystemValue.SupportEmail = r.TheValue.Trim(); break;

                  case "SystemValue.BackgroundFile": SystemValue.BackgroundFile = r.TheValue.Trim(); break;

                  #endregion

                  #region BackupValue
                  // short.Parse throws on text that is not a number or lies outside the short
                  // range; the catch below reports it.
                  case "BackupValue.AutoBackupDays": BackupValue.AutoBackupDays = short.Parse(r.TheValue.Trim()); break;

						case "BackupValue.AutoBackupDist": BackupValue.AutoBackupDist = short.Parse(r.TheValue.Trim()); break;

						case "BackupValue.AutoBackupAsk": BackupValue.AutoBackupAsk = bool.Parse(r.TheValue.Trim()); break;

						// Parsed in the current culture, matching the DateTime.ToString that Save
						// uses.
						case "BackupValue.LastBackup": BackupValue.LastBackup = DateTime.Parse(r.TheValue.Trim()); break;

						// Taken without Trim, unlike most other text values, so spaces around the
						// stored path are kept.
						case "BackupValue.Path": BackupValue.Path = r.TheValue; break;

						case "BackupValue.LastChangeScriptExecuted": BackupValue.LastChangeScriptExecuted = int.Parse(r.TheValue.Trim()); break;

						#endregion

						#region ConstValue
						case "ConstValue.MaxEydi": ConstValue.MaxEydi = decimal.Parse(r.TheValue.Trim()); break;

						case "ConstValue.EydiBedonMaliat":
							ConstValue.EydiBedonMaliat = decimal.Parse(r.TheValue.Trim()); break;

						case "ConstValue.MaliatEydi":
							ConstValue.MaliatEydi = decimal.Parse(r.TheValue.Trim()); break;

						// Not trimmed, which keeps leading spaces like those in the default.
						case "ConstValue.Sign": ConstValue.Sign = r.TheValue; break;

						case "ConstValue.RadifEtebar": ConstValue.RadifEtebar = r.TheValue.Trim(); break;

						case "ConstValue.TazakorBarayeAfzayesh":
							ConstValue.TazakorBarayeAfzayesh = decimal.Parse(r.TheValue.Trim()); break;

						case "ConstValue.KhataBarayeAfzayesh":
							ConstValue.KhataBarayeAfzayesh = decimal.Parse(r.TheValue.Trim()); break;

						case "ConstValue.MaxPaya": ConstValue.MaxPaya = decimal.Parse(r.TheValue.Trim()); break;

						case "ConstValue.MaxPayaRows":
							ConstValue.MaxPayaRows = int.Parse(r.TheValue.Trim()); break;

						case "ConstValue.MaxErrors": ConstValue.MaxErrors = int.Parse(r.TheValue.Trim()); break;

						case "ConstValue.MaxDaysImport": ConstValue.MaxDaysImport = int.Parse(r.TheValue.Trim()); break;

						case "ConstValue.SearchPersonAamr": ConstValue.SearchPersonAamr = r.TheValue.Trim(); break;

						// PayaName and PayaShaba are kept untrimmed.
						case "ConstValue.PayaName": ConstValue.PayaName = r.TheValue; break;

						case "ConstValue.PayaShaba": ConstValue.PayaShaba = r.TheValue; break;

						case "ConstValue.PayaSerial": ConstValue.PayaSerial = long.Parse(r.TheValue.Trim()); break;
						#endregion

						#region ImportValue
						// bool.Parse accepts "True" or "False" in any letter case with surrounding
						// spaces, and bool.ToString in Save writes that form.
						case "ImportValue.LowMemory": ImportValue.LowMemory = bool.Parse(r.TheValue.Trim()); break;

						case "ImportValue.CreateLog":
							ImportValue.CreateLog = bool.Parse(r.TheValue.Trim()); break;

						case "ImportValue.ControlWithMax":
							ImportValue.ControlWithMax = bool.Parse(r.TheValue.Trim()); break;

						case "ImportValue.ControlWithPrev":
							ImportValue.ControlWithPrev = bool.Parse(r.TheValue.Trim()); break;

						case "ImportValue.ControlWithPrevValue":
							ImportValue.ControlWithPrevValue = int.Parse(r.TheValue.Trim()); break;

						// Every MaxValues case follows one pattern: the trimmed text goes through
						// long.Parse into the field of the same name.
						case "ImportValue.MaxValues.Mabna":
							ImportValue.MaxValues.Mabna = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.Sanavati":
							ImportValue.MaxValues.Sanavati = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FogShoghl":
							ImportValue.MaxValues.FogShoghl = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.TafavotTatbig":
							ImportValue.MaxValues.TafavotTatbig = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.TafavotHamtarazi":
							ImportValue.MaxValues.TafavotHamtarazi = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.SakhtiMohit":
							ImportValue.MaxValues.SakhtiMohit = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghBadiAboHava":
							ImportValue.MaxValues.FoghBadiAboHava = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghTashilat":
							ImportValue.MaxValues.FoghTashilat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghMahalKhedmat":
							ImportValue.MaxValues.FoghMahalKhedmat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.NobatKari":
							ImportValue.MaxValues.NobatKari = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghVijeh":
							ImportValue.MaxValues.FoghVijeh = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.HaghBarjesteghi":
							ImportValue.MaxValues.HaghBarjesteghi = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.KomakAyeleh":
							ImportValue.MaxValues.KomakAyeleh = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.KomakOlad":
							ImportValue.MaxValues.KomakOlad = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FogJazb":
							ImportValue.MaxValues.FogJazb = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.TafavotHadaghal":
							ImportValue.MaxValues.TafavotHadaghal = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghTadil":
							ImportValue.MaxValues.FoghTadil = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.HaghMasoliat":
							ImportValue.MaxValues.HaghMasoliat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghMahroom":
							ImportValue.MaxValues.FoghMahroom = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FogMakhsos":
							ImportValue.MaxValues.FogMakhsos = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghKharej":
							ImportValue.MaxValues.FoghKharej = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.HaghMatab":
							ImportValue.MaxValues.HaghMatab = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.HaghNavarMarzi":
							ImportValue.MaxValues.HaghNavarMarzi = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.TafavotGhoroh":
							ImportValue.MaxValues.TafavotGhoroh = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.HaghAshaeh":
							ImportValue.MaxValues.HaghAshaeh = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghKhas":
							ImportValue.MaxValues.FoghKhas = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghSarparasti":
							ImportValue.MaxValues.FoghSarparasti = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghModiriat":
							ImportValue.MaxValues.FoghModiriat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.FoghIsarghari":
							ImportValue.MaxValues.FoghIsarghari = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BazDolat":
							ImportValue.MaxValues.BazDolat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BimeTaminDolat":
							ImportValue.MaxValues.BimeTaminDolat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BimeDarmaniDolat":
							ImportValue.MaxValues.BimeDarmaniDolat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BazDolatKeshavarzi":
							ImportValue.MaxValues.BazDolatKeshavarzi = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.SayerPardakhti":
							ImportValue.MaxValues.SayerPardakhti = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.Maliat":
							ImportValue.MaxValues.Maliat = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BazKarmand":
							ImportValue.MaxValues.BazKarmand = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BimeTaminKarmand":
							ImportValue.MaxValues.BimeTaminKarmand = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BimeDarmaniKarmand":
							ImportValue.MaxValues.BimeDarmaniKarmand = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.BazKarmandKeshavarzi":
							ImportValue.MaxValues.BazKarmandKeshavarzi = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.MahAvvalVaSayer":
							ImportValue.MaxValues.MahAvvalVaSayer = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.SayerKosor":
							ImportValue.MaxValues.SayerKosor = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.JameDaryafti":
							ImportValue.MaxValues.JameDaryafti = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.JameDaryaftiKhales":
							ImportValue.MaxValues.JameDaryaftiKhales = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.JameKosor":
							ImportValue.MaxValues.JameKosor = long.Parse(r.TheValue.Trim()); break;

						case "ImportValue.MaxValues.Total":
							ImportValue.MaxValues.Total = long.Parse(r.TheValue.Trim()); break;

						#endregion

						#region AcoountValue
						// Account codes are assigned exactly as stored, with no Trim and no
						// parsing, so any text is accepted.
						case "AcoountValue.Acc1080": AcoountValue.Acc1080 = r.TheValue; break;

						case "AcoountValue.Acc1090": AcoountValue.Acc1090 = r.TheValue; break;

						case "AcoountValue.Acc30": AcoountValue.Acc30 = r.TheValue; break;

						case "AcoountValue.Acc31": AcoountValue.Acc31 = r.TheValue; break;

						case "AcoountValue.Acc33": AcoountValue.Acc33 = r.TheValue; break;

						case "AcoountValue.Acc35": AcoountValue.Acc35 = r.TheValue; break;

						case "AcoountValue.Acc40": AcoountValue.Acc40 = r.TheValue; break;

						case "AcoountValue.Acc50": AcoountValue.Acc50 = r.TheValue; break;

						case "AcoountValue.Acc60": AcoountValue.Acc60 = r.TheValue; break;

						case "AcoountValue.Acc70": AcoountValue.Acc70 = r.TheValue; break;

						case "AcoountValue.Acc80": AcoountValue.Acc80 = r.TheValue; break;

						case "AcoountValue.Acc85": AcoountValue.Acc85 = r.TheValue; break;

						case "AcoountValue.Acc90": AcoountValue.Acc90 = r.TheValue; break;

						case "AcoountValue.Acc2001": AcoountValue.Acc2001 = r.TheValue; break;

						case "AcoountValue.Acc2002": AcoountValue.Acc2002 = r.TheValue; break;

						case "AcoountValue.Acc2003": AcoountValue.Acc2003 = r.TheValue; break;

						case "AcoountValue.Acc2004": AcoountValue.Acc2004 = r.TheValue; break;

						case "AcoountValue.Acc2005": AcoountValue.Acc2005 = r.TheValue; break;

						case "AcoountValue.Acc2006": AcoountValue.Acc2006 = r.TheValue; break;

						case "AcoountValue.Acc2007": AcoountValue.Acc2007 = r.TheValue; break;

						case "AcoountValue.Acc2008": AcoountValue.Acc2008 = r.TheValue; break;

						case "AcoountValue.Acc2009": AcoountValue.Acc2009 = r.TheValue; break;

						case "AcoountValue.Acc2010": AcoountValue.Acc2010 = r.TheValue; break;

						case "AcoountValue.Acc2011": AcoountValue.Acc2011 = r.TheValue; break;

						case "AcoountValue.Acc2012": AcoountValue.Acc2012 = r.TheValue; break;

						case "AcoountValue.Acc2013": AcoountValue.Acc2013 = r.TheValue; break;

						case "AcoountValue.Acc2014": AcoountValue.Acc2014 = r.TheValue; break;

						case "AcoountValue.Acc2015": AcoountValue.Acc2015 = r.TheValue; break;

						case "AcoountValue.Acc2016": AcoountValue.Acc2016 = r.TheValue; break;

						case "AcoountValue.Acc2017": AcoountValue.Acc2017 = r.TheValue; break;

						case "AcoountValue.Acc2018": AcoountValue.Acc2018 = r.TheValue; break;

						case "AcoountValue.Acc2019": AcoountValue.Acc2019 = r.TheValue; break;

						case "AcoountValue.Acc2025": AcoountValue.Acc2025 = r.TheValue; break;

						case "AcoountValue.Acc2026": AcoountValue.Acc2026 = r.TheValue; break;

						case "AcoountValue.Acc2027": AcoountValue.Acc2027 = r.TheValue; break;

						case "AcoountValue.Acc2028": AcoountValue.Acc2028 = r.TheValue; break;

						case "AcoountValue.Acc2029": AcoountValue.Acc2029 = r.TheValue; break;

						case "AcoountValue.Acc2019Ashayeh": AcoountValue.Acc2019Ashayeh = r.TheValue; break;

						case "AcoountValue.Acc2019Barjesteghi":
							AcoountValue.Acc2019Barjesteghi = r.TheValue; break;

						case "AcoountValue.Acc2019Grouh": AcoountValue.Acc2019Grouh = r.TheValue; break;

						case "AcoountValue.Acc2019Isarghari":
							AcoountValue.Acc2019Isarghari = r.TheValue; break;

						case "AcoountValue.Acc2019JazbMahroom":
							AcoountValue.Acc2019JazbMahroom = r.TheValue; break;

						case "AcoountValue.Acc2019Khas": AcoountValue.Acc2019Khas = r.TheValue; break;

						case "AcoountValue.Acc2019Marzi": AcoountValue.Acc2019Marzi = r.TheValue; break;

						case "AcoountValue.Acc2019Masoliat":
							AcoountValue.Acc2019Masoliat = r.TheValue; break;

						case "AcoountValue.Acc2027Dolat": AcoountValue.Acc2027Dolat = r.TheValue; break;

						case "AcoountValue.Acc2019Sarparasti":
							AcoountValue.Acc2019Sarparasti = r.TheValue; break;

						case "AcoountValue.Acc2001M": AcoountValue.Acc2001M = r.TheValue; break;

						case "AcoountValue.Acc2002M": AcoountValue.Acc2002M = r.TheValue; break;

						case "AcoountValue.Acc2003M": AcoountValue.Acc2003M = r.TheValue; break;

						case "AcoountValue.Acc2004M": AcoountValue.Acc2004M = r.TheValue; break;

						case "AcoountValue.Acc2005M": AcoountValue.Acc2005M = r.TheValue; break;

						case "AcoountValue.Acc2006M": AcoountValue.Acc2006M = r.TheValue; break;

						case "AcoountValue.Acc2008M": AcoountValue.Acc2008M = r.TheValue; break;

						case "AcoountValue.Acc2009M": AcoountValue.Acc2009M = r.TheValue; break;

						case "AcoountValue.Acc2010M": AcoountValue.Acc2010M = r.TheValue; break;

						case "AcoountValue.Acc2011M": AcoountValue.Acc2011M = r.TheValue; break;

						case "AcoountValue.Acc2012M": AcoountValue.Acc2012M = r.TheValue; break;

						case "AcoountValue.Acc2013M": AcoountValue.Acc2013M = r.TheValue; break;

						case "AcoountValue.Acc2014M": AcoountValue.Acc2014M = r.TheValue; break;

						case "AcoountValue.Acc2015M": AcoountValue.Acc2015M = r.TheValue; break;

						case "AcoountValue.Acc2016M": AcoountValue.Acc2016M = r.TheValue; break;

						case "AcoountValue.Acc2017M": AcoountValue.Acc2017M = r.TheValue; break;

						case "AcoountValue.Acc2019M": AcoountValue.Acc2019M = r.TheValue; break;

						case "AcoountValue.Acc2019MIsarghari":
							AcoountValue.Acc2019MIsarghari = r.TheValue; break;

						case "AcoountValue.Acc2019MModiriat":
							AcoountValue.Acc2019MModiriat = r.TheValue; break;

						case "AcoountValue.Acc2019MNeshan": AcoountValue.Acc2019MNeshan = r.TheValue; break;

						case "AcoountValue.Acc2019MToseye": AcoountValue.Acc2019MToseye = r.TheValue; break;

						case "AcoountValue.Acc2019MJang": AcoountValue.Acc2019MJang = r.TheValue; break;

						case "AcoountValue.Acc2019MSayerAhkam":
							AcoountValue.Acc2019MSayerAhkam = r.TheValue; break;
						#endregion
					}
				}
				catch (Exception e)
				{
					// The message names the failing setting, its raw value and the parser's error
					// text.
					DalsaTor.Show(r.Name + ":" + r.TheValue + "\n" + e.Message);
				}
			}
			// Drops the local references; the adapter, command and connection were already
			// disposed after Fill.
			da = null; dt = null; cmd = null; cnn = null;
			#endregion
		}
      /// <summary>
      /// Static, so setting it changes the DateValue that SaveValue uses in every instance.
      /// </summary>
      public static DateTime NullDate
      {
         get 
         {
            return ConfigurationValues.nullDate;
         }
         set 
         { 
            ConfigurationValues.nullDate = value; 
         }
      }
      /// <summary>
      /// Returns true if the registry marker shows the database was prepared earlier, or once this
      /// call has prepared it. Returns false when the registry key cannot be created or a
      /// SqlException occurs. A first run creates AppSettings if it is missing, copies rows from
      /// the older AppSetting table, drops AppSetting and records the current ticks in the
      /// registry, so later calls skip the database work.
      /// </summary>
      private bool CreateAppSettings(string ConnStr)
      {
         // Uses a connection of its own, with the same override rule for ConnStr as the
         // constructor.
         SqlConnection cnn = publicValues.GetConnection(10);
         if (ConnStr.Length > 0)
            cnn.ConnectionString = ConnStr;
         SqlCommand cmd = new SqlCommand();
         // Opening HKLM\Software for writing needs administrative rights. Without them, OpenSubKey
         // may return null or throw, and either case leaves rk null, which is reported as
         // insufficient access.
         RegistryKey regkey = null;
         RegistryKey rk = null;
         try
         {
            regkey = Registry.LocalMachine.OpenSubKey("Software", true);
            if (regkey != null)
               rk = regkey.CreateSubKey("ABO");
         }
         catch (System.Security.SecurityException) { }
         catch (UnauthorizedAccessException) { }
         if (rk == null)
         {
            DalsaTor.Show("دسترسی کافی برای اجرای برنامه وجود ندارد. لطفا دسترسی کاربر جاری را افزایش دهید.", "توجه");
            return false;
         }
         // The subkey "1400" under HKLM\Software\ABO holds the marker value "kh".
         RegistryKey rkInfo = rk.CreateSubKey("1400", RegistryKeyPermissionCheck.ReadWriteSubTree);
         if (rkInfo != null)
         {
            // GetValue returns the stored QWORD as a long, or 0L when "kh" is absent. The cast
            // throws if "kh" holds a value of another type.
            InstallTime = (long)rkInfo.GetValue("kh", 0L);
            // Any positive value means the database work was done before on this machine. It is
            // then skipped, whichever database ConnStr points to.
            if (InstallTime > 0)
               return true;
         }
         try
         {
            cnn.Open();
            cmd.Connection = cnn;
            // Counts user tables named dbo.AppSettings; a count of 0 means the table must be
            // created.
            cmd.CommandText = "SELECT Count(*) FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[AppSettings]') AND type in (N'U')";
            // COUNT(*) returns an int, so the unboxing cast matches.
            if ((int)cmd.ExecuteScalar() <= 0)
            {
               // The SET options run as separate commands on the same open connection, so they
               // apply to the session in which CREATE TABLE runs next.
               cmd.CommandText = "SET ANSI_NULLS ON\n";
               cmd.ExecuteNonQuery();
               cmd.CommandText = "SET QUOTED_IDENTIFIER ON\n";
               cmd.ExecuteNonQuery();
               // Name is char(50) and TheValue is nvarchar(255) NOT NULL. Names therefore come
               // back padded with spaces, and each value is limited to 255 characters and cannot
               // be null.
               cmd.CommandText = "CREATE TABLE [dbo].[AppSettings](\n\t[ID][bigint] IDENTITY(1, 1) NOT NULL,\n\t[Name][char](50) NOT NULL,\n\t[Description] [nvarchar](100) NULL,\n\t[TheValue] [nvarchar](255) NOT NULL,\n" +
                                  "   [UserID] [bigint] NOT NULL,\n   [ImageValue] [varbinary](max)NULL,\n\t[DateValue] [datetime] NULL,\n\t[NumberValue] [decimal](28, 10) NULL,\n " +
                                  "CONSTRAINT[PK_AppSettings] PRIMARY KEY CLUSTERED\n(\n  [ID] ASC\n)WITH(PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON[PRIMARY]\n) ON[PRIMARY] TEXTIMAGE_ON[PRIMARY]\n";
               cmd.ExecuteNonQuery();
               // Rows inserted without a UserID get 0, the value that both the constructor and
               // Save filter on.
               cmd.CommandText = "ALTER TABLE[dbo].[AppSettings] ADD CONSTRAINT[DF_AppSettings_UserID]  DEFAULT((0)) FOR[UserID]";
               cmd.ExecuteNonQuery();
               // Rows are copied from the older AppSetting table, and it is dropped next. If
               // AppSetting does not exist, nothing is copied.
               cmd.CommandText = "IF EXISTS(SELECT* FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[AppSetting]') AND type in (N'U'))\n INSERT INTO [dbo].[AppSettings]([Name],[Description],[TheValue],[UserID],[DateValue],[NumberValue])\n   SELECT[Name],[Description],[TheValue],[UserID],GETDATE(),0\n   FROM[dbo].[AppSetting]\n";
               cmd.ExecuteNonQuery();
            }
            // Runs on every first-run pass, whether or not the table was just created. An existing
            // AppSetting table is therefore dropped even when AppSettings already existed and
            // nothing was copied from it.
            cmd.CommandText = "IF EXISTS(SELECT* FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[AppSetting]') AND type in (N'U'))\n DROP TABLE[dbo].[AppSetting]";
            cmd.ExecuteNonQuery();
            cnn.Close(); cnn.Dispose(); cmd.Dispose();
            // DateTime.Now.Ticks is positive for any current date, so the check above succeeds on
            // the next run.
            InstallTime = DateTime.Now.Ticks;
            // Stored as a QWORD so that the cast to long above reads it back.
            rkInfo.SetValue("kh", InstallTime, RegistryValueKind.QWord);
            return true;
         }
         catch (SqlException ex)
         {
            // Reports the error. The registry marker is not written, so the next run tries the
            // database work again.
            DalsaTor.Show("خطا در ارتباط با SQL-Server\nاطلاعات فنی:\n" + ex.ToString());
            return false;
         }
      }
		/// <summary>
		/// Stages one setting in dt. If a row with this Name exists, only its TheValue is replaced
		/// and its Description and other columns stay. Otherwise a row is added with UserID 0, no
		/// image, NullDate as DateValue and 0 as NumberValue. Nothing reaches the database until
		/// the adapter's Update in Save.
		/// </summary>
		private void SaveValue(dsApplication.AppSettingsDataTable dt, string Name, string Description, string Value)
		{
			var r=dt.FindByName(Name);
			if (r == null)
				dt.AddAppSettingsRow(Name, Description, Value, 0, null, NullDate, 0);
			else
				r.TheValue = Value;
		}
		/// <summary>
		/// Saves the global settings, the same as calling Save(0).
		/// </summary>
		public void Save()
		{
			Save(0);
		}
		/// <summary>
		/// Uses publicValues.ConnectionString, not the string passed to the constructor. The
		/// command builder derives INSERT and UPDATE commands from the SELECT, which works because
		/// SELECT * includes the ID primary key. Exceptions from Fill or Update are not caught and
		/// reach the caller.
		/// </summary>
		public void Save(long UserID)
		{
			SqlConnection cnn = new SqlConnection(publicValues.ConnectionString);
			SqlCommand cmd = new SqlCommand();
			SqlDataAdapter da = new SqlDataAdapter();
			dsApplication.AppSettingsDataTable dt = new dsApplication.AppSettingsDataTable();
			// Loads the same UserID 0 rows that the constructor reads, so SaveValue updates them
			// in place instead of adding duplicates.
			string s = "Select * from AppSettings WITH(NOLOCK) where UserID=0";
			da.SelectCommand = new SqlCommand(s, cnn);
			SqlCommandBuilder cb = new SqlCommandBuilder(da);
			da.Fill(dt);
			#region SystemValue
			// Each field is written as text in the form its loader parses: strings as they are,
			// and numbers, flags and dates through ToString in the current culture.
			SaveValue(dt, "SystemValue.SysTitle", "", SystemValue.SysTitle);
			SaveValue(dt, "SystemValue.BackgroundFile", "", SystemValue.BackgroundFile);
			SaveValue(dt, "SystemValue.SupportText", "", SystemValue.SupportText);
			SaveValue(dt, "SystemValue.SupportTel", "", SystemValue.SupportTel);
			SaveValue(dt, "SystemValue.SupportFax", "", SystemValue.SupportFax);
			SaveValue(dt, "SystemValue.SupportEmail", "", SystemValue.SupportEmail);
			#endregion
			#region BackupValue
			SaveValue(dt, "BackupValue.AutoBackupDays", "", BackupValue.AutoBackupDays.ToString());
			SaveValue(dt, "BackupValue.AutoBackupAsk", "", BackupValue.AutoBackupAsk.ToString());
			SaveValue(dt, "BackupValue.AutoBackupDist", "", BackupValue.AutoBackupDist.ToString());
			SaveValue(dt, "BackupValue.LastBackup", "", BackupValue.LastBackup.ToString());
			SaveValue(dt, "BackupValue.Path", "", BackupValue.Path);
			SaveValue(dt, "BackupValue.LastChangeScriptExecuted", "", BackupValue.LastChangeScriptExecuted.ToString());
			#endregion
			#region ConstValue
			SaveValue(dt, "ConstValue.MaxEydi", "", ConstValue.MaxEydi.ToString());
			SaveValue(dt, "ConstValue.EydiBedonMaliat", "", ConstValue.EydiBedonMaliat.ToString());
			SaveValue(dt, "ConstValue.MaliatEydi", "", ConstValue.MaliatEydi.ToString());
			SaveValue(dt, "ConstValue.Sign", "", ConstValue.Sign);
			SaveValue(dt, "ConstValue.RadifEtebar", "", ConstValue.RadifEtebar);
			SaveValue(dt, "ConstValue.TazakorBarayeAfzayesh", "", ConstValue.TazakorBarayeAfzayesh.ToString());
			SaveValue(dt, "ConstValue.KhataBarayeAfzayesh", "", ConstValue.KhataBarayeAfzayesh.ToString());
			SaveValue(dt, "ConstValue.MaxPaya", "", ConstValue.MaxPaya.ToString());
			SaveValue(dt, "ConstValue.MaxPayaRows", "", ConstValue.MaxPayaRows.ToString());
			SaveValue(dt, "ConstValue.MaxErrors", "", ConstValue.MaxErrors.ToString());
			SaveValue(dt, "ConstValue.MaxDaysImport", "", ConstValue.MaxDaysImport.ToString());
			// Trimmed here and trimmed again on load.
			SaveValue(dt, "ConstValue.SearchPersonAamr", "", ConstValue.SearchPersonAamr.Trim());
         SaveValue(dt, "ConstValue.PayaName", "", ConstValue.PayaName);
         SaveValue(dt, "ConstValue.PayaShaba", "", ConstValue.PayaShaba);
         SaveValue(dt, "ConstValue.PayaSerial", "", ConstValue.PayaSerial.ToString());
         #endregion
         #region ImportValue
         SaveValue(dt, "ImportValue.LowMemory", "", ImportValue.LowMemory.ToString());
			SaveValue(dt, "ImportValue.CreateLog", "", ImportValue.CreateLog.ToString());
			SaveValue(dt, "ImportValue.ControlWithMax", "", ImportValue.ControlWithMax.ToString());
			SaveValue(dt, "ImportValue.ControlWithPrev", "", ImportValue.ControlWithPrev.ToString());
			SaveValue(dt, "ImportValue.ControlWithPrevValue", "", ImportValue.ControlWithPrevValue.ToString());
			SaveValue(dt, "ImportValue.MaxValues.Mabna", "", ImportValue.MaxValues.Mabna.ToString());
			SaveValue(dt, "ImportValue.MaxValues.Sanavati", "", ImportValue.MaxValues.Sanavati.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FogShoghl", "", ImportValue.MaxValues.FogShoghl.ToString());
			SaveValue(dt, "ImportValue.MaxValues.TafavotTatbig", "", ImportValue.MaxValues.TafavotTatbig.ToString());
			SaveValue(dt, "ImportValue.MaxValues.TafavotHamtarazi", "", ImportValue.MaxValues.TafavotHamtarazi.ToString());
			SaveValue(dt, "ImportValue.MaxValues.SakhtiMohit", "", ImportValue.MaxValues.SakhtiMohit.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghBadiAboHava", "", ImportValue.MaxValues.FoghBadiAboHava.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghTashilat", "", ImportValue.MaxValues.FoghTashilat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghMahalKhedmat", "", ImportValue.MaxValues.FoghMahalKhedmat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.NobatKari", "", ImportValue.MaxValues.NobatKari.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghVijeh", "", ImportValue.MaxValues.FoghVijeh.ToString());
			SaveValue(dt, "ImportValue.MaxValues.HaghBarjesteghi", "", ImportValue.MaxValues.HaghBarjesteghi.ToString());
			SaveValue(dt, "ImportValue.MaxValues.KomakAyeleh", "", ImportValue.MaxValues.KomakAyeleh.ToString());
			SaveValue(dt, "ImportValue.MaxValues.KomakOlad", "", ImportValue.MaxValues.KomakOlad.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FogJazb", "", ImportValue.MaxValues.FogJazb.ToString());
			SaveValue(dt, "ImportValue.MaxValues.TafavotHadaghal", "", ImportValue.MaxValues.TafavotHadaghal.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghTadil", "", ImportValue.MaxValues.FoghTadil.ToString());
			SaveValue(dt, "ImportValue.MaxValues.HaghMasoliat", "", ImportValue.MaxValues.HaghMasoliat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghMahroom", "", ImportValue.MaxValues.FoghMahroom.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FogMakhsos", "", ImportValue.MaxValues.FogMakhsos.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghKharej", "", ImportValue.MaxValues.FoghKharej.ToString());
			SaveValue(dt, "ImportValue.MaxValues.HaghMatab", "", ImportValue.MaxValues.HaghMatab.ToString());
			SaveValue(dt, "ImportValue.MaxValues.HaghNavarMarzi", "", ImportValue.MaxValues.HaghNavarMarzi.ToString());
			SaveValue(dt, "ImportValue.MaxValues.TafavotGhoroh", "", ImportValue.MaxValues.TafavotGhoroh.ToString());
			SaveValue(dt, "ImportValue.MaxValues.HaghAshaeh", "", ImportValue.MaxValues.HaghAshaeh.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghKhas", "", ImportValue.MaxValues.FoghKhas.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghSarparasti", "", ImportValue.MaxValues.FoghSarparasti.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghModiriat", "", ImportValue.MaxValues.FoghModiriat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.FoghIsarghari", "", ImportValue.MaxValues.FoghIsarghari.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BazDolat", "", ImportValue.MaxValues.BazDolat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BimeTaminDolat", "", ImportValue.MaxValues.BimeTaminDolat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BimeDarmaniDolat", "", ImportValue.MaxValues.BimeDarmaniDolat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BazDolatKeshavarzi", "", ImportValue.MaxValues.BazDolatKeshavarzi.ToString());
			SaveValue(dt, "ImportValue.MaxValues.SayerPardakhti", "", ImportValue.MaxValues.SayerPardakhti.ToString());
			SaveValue(dt, "ImportValue.MaxValues.Maliat", "", ImportValue.MaxValues.Maliat.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BazKarmand", "", ImportValue.MaxValues.BazKarmand.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BimeTaminKarmand", "", ImportValue.MaxValues.BimeTaminKarmand.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BimeDarmaniKarmand", "", ImportValue.MaxValues.BimeDarmaniKarmand.ToString());
			SaveValue(dt, "ImportValue.MaxValues.BazKarmandKeshavarzi", "", ImportValue.MaxValues.BazKarmandKeshavarzi.ToString());
			SaveValue(dt, "ImportValue.MaxValues.MahAvvalVaSayer", "", ImportValue.MaxValues.MahAvvalVaSayer.ToString());
			SaveValue(dt, "ImportValue.MaxValues.SayerKosor", "", ImportValue.MaxValues.SayerKosor.ToString());
			SaveValue(dt, "ImportValue.MaxValues.JameDaryafti", "", ImportValue.MaxValues.JameDaryafti.ToString());
			SaveValue(dt, "ImportValue.MaxValues.JameDaryaftiKhales", "", ImportValue.MaxValues.JameDaryaftiKhales.ToString());
			SaveValue(dt, "ImportValue.MaxValues.JameKosor", "", ImportValue.MaxValues.JameKosor.ToString());
			SaveValue(dt, "ImportValue.MaxValues.Total", "", ImportValue.MaxValues.Total.ToString());
			#endregion
			#region AcoountValue
			SaveValue(dt, "AcoountValue.Acc1080", "", AcoountValue.Acc1080);
			SaveValue(dt, "AcoountValue.Acc1090", "", AcoountValue.Acc1090);
			SaveValue(dt, "AcoountValue.Acc30", "", AcoountValue.Acc30);
			SaveValue(dt, "AcoountValue.Acc31", "", AcoountValue.Acc31);
			SaveValue(dt, "AcoountValue.Acc33", "", AcoountValue.Acc33);
			SaveValue(dt, "AcoountValue.Acc35", "", AcoountValue.Acc35);
			SaveValue(dt, "AcoountValue.Acc40", "", AcoountValue.Acc40);
			SaveValue(dt, "AcoountValue.Acc50", "", AcoountValue.Acc50);
			SaveValue(dt, "AcoountValue.Acc60", "", AcoountValue.Acc60);
			SaveValue(dt, "AcoountValue.Acc70", "", AcoountValue.Acc70);
			SaveValue(dt, "AcoountValue.Acc80", "", AcoountValue.Acc80);
			SaveValue(dt, "AcoountValue.Acc85", "", AcoountValue.Acc85);
			SaveValue(dt, "AcoountValue.Acc90", "", AcoountValue.Acc90);
			SaveValue(dt, "AcoountValue.Acc2001", "", AcoountValue.Acc2001);
			SaveValue(dt, "AcoountValue.Acc2002", "", AcoountValue.Acc2002);
			SaveValue(dt, "AcoountValue.Acc2003", "", AcoountValue.Acc2003);
			SaveValue(dt, "AcoountValue.Acc2004", "", AcoountValue.Acc2004);
			SaveValue(dt, "AcoountValue.Acc2005", "", AcoountValue.Acc2005);
			SaveValue(dt, "AcoountValue.Acc2006", "", AcoountValue.Acc2006);
			SaveValue(dt, "AcoountValue.Acc2007", "", AcoountValue.Acc2007);
			SaveValue(dt, "AcoountValue.Acc2008", "", AcoountValue.Acc2008);
			SaveValue(dt, "AcoountValue.Acc2009", "", AcoountValue.Acc2009);
			SaveValue(dt, "AcoountValue.Acc2010", "", AcoountValue.Acc2010);
			SaveValue(dt, "AcoountValue.Acc2011", "", AcoountValue.Acc2011);
			SaveValue(dt, "AcoountValue.Acc2012", "", AcoountValue.Acc2012);
			SaveValue(dt, "AcoountValue.Acc2013", "", AcoountValue.Acc2013);
			SaveValue(dt, "AcoountValue.Acc2014", "", AcoountValue.Acc2014);
			SaveValue(dt, "AcoountValue.Acc2015", "", AcoountValue.Acc2015);
			SaveValue(dt, "AcoountValue.Acc2016", "", AcoountValue.Acc2016);
			SaveValue(dt, "AcoountValue.Acc2017", "", AcoountValue.Acc2017);
			SaveValue(dt, "AcoountValue.Acc2018", "", AcoountValue.Acc2018);
			SaveValue(dt, "AcoountValue.Acc2019", "", AcoountValue.Acc2019);
			SaveValue(dt, "AcoountValue.Acc2025", "", AcoountValue.Acc2025);
			SaveValue(dt, "AcoountValue.Acc2026", "", AcoountValue.Acc2026);
			SaveValue(dt, "AcoountValue.Acc2027", "", AcoountValue.Acc2027);
			SaveValue(dt, "AcoountValue.Acc2028", "", AcoountValue.Acc2028);
			SaveValue(dt, "AcoountValue.Acc2029", "", AcoountValue.Acc2029);
			SaveValue(dt, "AcoountValue.Acc2019Ashayeh", "", AcoountValue.Acc2019Ashayeh);
			SaveValue(dt, "AcoountValue.Acc2019Barjesteghi", "", AcoountValue.Acc2019Barjesteghi);
			SaveValue(dt, "AcoountValue.Acc2019Grouh", "", AcoountValue.Acc2019Grouh);
			SaveValue(dt, "AcoountValue.Acc2019Isarghari", "", AcoountValue.Acc2019Isarghari);
			SaveValue(dt, "AcoountValue.Acc2019JazbMahroom", "", AcoountValue.Acc2019JazbMahroom);
			SaveValue(dt, "AcoountValue.Acc2019Khas", "", AcoountValue.Acc2019Khas);
			SaveValue(dt, "AcoountValue.Acc2019Marzi", "", AcoountValue.Acc2019Marzi);
			SaveValue(dt, "AcoountValue.Acc2019Masoliat", "", AcoountValue.Acc2019Masoliat);
			SaveValue(dt, "AcoountValue.Acc2027Dolat", "", AcoountValue.Acc2027Dolat);
			SaveValue(dt, "AcoountValue.Acc2019Sarparasti", "", AcoountValue.Acc2019Sarparasti);
			SaveValue(dt, "AcoountValue.Acc2001M", "", AcoountValue.Acc2001M);
			SaveValue(dt, "AcoountValue.Acc2002M", "", AcoountValue.Acc2002M);
			SaveValue(dt, "AcoountValue.Acc2003M", "", AcoountValue.Acc2003M);
			SaveValue(dt, "AcoountValue.Acc2004M", "", AcoountValue.Acc2004M);
			SaveValue(dt, "AcoountValue.Acc2005M", "", AcoountValue.Acc2005M);
			SaveValue(dt, "AcoountValue.Acc2006M", "", AcoountValue.Acc2006M);
			SaveValue(dt, "AcoountValue.Acc2008M", "", AcoountValue.Acc2008M);
			SaveValue(dt, "AcoountValue.Acc2009M", "", AcoountValue.Acc2009M);
			SaveValue(dt, "AcoountValue.Acc2010M", "", AcoountValue.Acc2010M);
			SaveValue(dt, "AcoountValue.Acc2011M", "", AcoountValue.Acc2011M);
			SaveValue(dt, "AcoountValue.Acc2012M", "", AcoountValue.Acc2012M);
			SaveValue(dt, "AcoountValue.Acc2013M", "", AcoountValue.Acc2013M);
			SaveValue(dt, "AcoountValue.Acc2014M", "", AcoountValue.Acc2014M);
			SaveValue(dt, "AcoountValue.Acc2015M", "", AcoountValue.Acc2015M);
			SaveValue(dt, "AcoountValue.Acc2016M", "", AcoountValue.Acc2016M);
			SaveValue(dt, "AcoountValue.Acc2017M", "", AcoountValue.Acc2017M);
			SaveValue(dt, "AcoountValue.Acc2019M", "", AcoountValue.Acc2019M);
			SaveValue(dt, "AcoountValue.Acc2019MIsarghari", "", AcoountValue.Acc2019MIsarghari);
			SaveValue(dt, "AcoountValue.Acc2019MModiriat", "", AcoountValue.Acc2019MModiriat);
			SaveValue(dt, "AcoountValue.Acc2019MNeshan", "", AcoountValue.Acc2019MNeshan);
			SaveValue(dt, "AcoountValue.Acc2019MToseye", "", AcoountValue.Acc2019MToseye);
			SaveValue(dt, "AcoountValue.Acc2019MJang", "", AcoountValue.Acc2019MJang);
			SaveValue(dt, "AcoountValue.Acc2019MSayerAhkam", "", AcoountValue.Acc2019MSayerAhkam);
			#endregion
			// Sends every staged change in one call: added rows through the generated INSERT and
			// changed rows through the generated UPDATE.
			da.Update(dt);
		}
	}
}
