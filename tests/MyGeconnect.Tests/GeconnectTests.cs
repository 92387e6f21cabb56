// Tests of MyGeconnect: Geconnect.LeggiConfigurazione as EvtaVan's FControlPanel calls it, against a
// CONFIG.MDB (SQLite file) and HKCU\Software\EVTAVAN\Config values that each test sets and then restores.
using System;
using System.IO;
using Microsoft.Data.Sqlite;
using Microsoft.Win32;
using Xunit;

namespace MyGeconnect.Tests
{
    /// <summary>
    /// Tests Geconnect.LeggiConfigurazione against a fresh temporary server directory and the HKCU
    /// registry values that point at it. Each test makes its directory with NewServerDir,
    /// optionally fills it with a SQLite CONFIG.MDB through MakeConfig, and then runs its body
    /// inside WithRegistry. The directory and registry values must be in place before
    /// LeggiConfigurazione runs, and WithRegistry puts the user's earlier values back once the body
    /// finishes.
    /// </summary>
    public class GeconnectTests
    {
        /// <summary>
        /// Subkey under HKCU that WithRegistry creates if it is absent, then writes and restores.
        /// </summary>
        private const string ConfigKey = @"Software\EVTAVAN\Config";

        [Fact]
        public void LeggiConfigurazione_ReadsUserAndCompany_RefusesLicence_LeavesCompanyDbClosed()
        {
            string dir = NewServerDir();
            MakeConfig(dir);
            WithRegistry(dir, () =>
            {
                var ge = new Geconnect();
                ge.pGeCodiceDITTA = "01";
                ge.LeggiConfigurazione();

                // The DIRSERVER value comes back unchanged, trailing slash included.
                Assert.Equal(dir, ge.ValoreServerDir);
                Assert.Equal(new[] { "BOLLE-PRT", "PROD-PRT", "mario@ditta.it" },
                             new[] { ge.ValoreStampanteBolle, ge.ValoreStampanteProd, ge.ValoreMyMail });
                // Expected values mirror the DITTE0F row MakeConfig inserts; CODICEDITTA is stored
                // as integer 1 and is expected back as "1", although pGeCodiceDITTA was set to
                // "01".
                Assert.Equal(new[] { "1", "DITTA PROVA", "ACCESS", dir, "Microsoft.Jet.OLEDB.4.0", "CONFIG.MDB",
                                     dir + "STAMPE/", dir + "FOTO/", dir + "DOC/", "smtp.ditta.it", "sa", "pw", "srv", "1433" },
                             new[] { ge.ValoreCodiceDitta, ge.ValoreInitDescrDitta, ge.ValoreTIPODATABASE, ge.ValorePATHFILEMDB,
                                     ge.ValorePROVIDER, ge.ValoreDATABASE, ge.ValorerDIRSTAMPE, ge.ValoreFotoDir,
                                     ge.ValDirDocumenti, ge.ValoreSMTP, ge.ValoreUSERSQL, ge.ValorePASSWORDSQL,
                                     ge.ValoreSERVERSQL, ge.ValorePORTA });
                // QlmLicense.ValidateLicenseEx sets the status to Invalid for any key, so the
                // SNUMBER0F row never validates.
                Assert.Equal("NO", ge.ValoreLicenza);
                // The company database (ACCESS, pointing at an existing file) stays unopened behind the refusal.
                Assert.Null(ge.ValoreTipoConnessione);
                Assert.Throws<InvalidOperationException>(() => ge.ValoreDBCONNECT.Close());
            });
        }

        [Fact]
        public void LeggiConfigurazione_WithoutConfigMdb_Throws()
        {
            string dir = NewServerDir();
            WithRegistry(dir, () =>
            {
                var ge = new Geconnect();
                ge.pGeCodiceDITTA = "01";
                // The directory is new and MakeConfig is skipped, so no CONFIG.MDB exists and the
                // read must fail with FileNotFoundException.
                Assert.Throws<FileNotFoundException>(() => ge.LeggiConfigurazione());
            });
        }

        private static string NewServerDir()
        {
            // The GUID in "N" format gives each test its own 32-hex-digit folder, so tests never
            // share files. The trailing "/" is needed because file and folder names are appended
            // by plain concatenation, as in dir + "CONFIG.MDB".
            string dir = Path.Combine(Path.GetTempPath(), "geconnect-" + Guid.NewGuid().ToString("N")) + "/";
            Directory.CreateDirectory(dir);
            return dir;
        }

        // CONFIG.MDB: the user ADMIN's printers and mail, company 1 of type ACCESS whose database is this
        // same file, and a licence key row for SKEY 'A'.
        private static void MakeConfig(string dir)
        {
            // Sets up the native SQLite provider before the first SqliteConnection opens.
            SQLitePCL.Batteries_V2.Init();
            using (var db = new SqliteConnection("Data Source=" + dir + "CONFIG.MDB"))
            {
                db.Open();
                var cmd = db.CreateCommand();
                // CodeBase is a URI, so LocalPath turns it into a file path; the schema is then
                // looked up two folders above the assembly, in data/schema.sql.
                cmd.CommandText = File.ReadAllText(Path.Combine(Path.GetDirectoryName(new Uri(typeof(GeconnectTests).Assembly.CodeBase).LocalPath), "../../data/schema.sql"));
                cmd.ExecuteNonQuery();
                cmd.CommandText =
                    "INSERT INTO USERCFG0F (FUTENTE, FSTAMPABOLLE, FSTAMPAPROD, FMYMAIL) VALUES ('ADMIN', 'BOLLE-PRT', 'PROD-PRT', 'mario@ditta.it');" +
                    "INSERT INTO DITTE0F (CODICEDITTA, DESCRDITTA, TIPODATABASE, PATHFILEMDB, USERSQL, PASSWORDSQL, SERVERSQL, PROVIDER, PORTA," +
                    " DATABASE, DIRSTAMPE, DIRFOTO, DIRDOCUMENTI, SMTP) VALUES (1, 'DITTA PROVA', 'ACCESS', @dir, 'sa', 'pw', 'srv'," +
                    " 'Microsoft.Jet.OLEDB.4.0', '1433', 'CONFIG.MDB', @dir || 'STAMPE/', @dir || 'FOTO/', @dir || 'DOC/', 'smtp.ditta.it');" +
                    "INSERT INTO SNUMBER0F (SKEY, SNUMBER) VALUES ('A', 'AAAA-BBBB-CCCC-DDDD');";
                // One parameter serves the whole batch: @dir is used directly for PATHFILEMDB and
                // joined with || to build the STAMPE/, FOTO/ and DOC/ paths.
                cmd.Parameters.AddWithValue("@dir", dir);
                cmd.ExecuteNonQuery();
            }
        }

        // Sets UTENTE, DIRSERVER and LOCALDIR for the run of body, then puts back what was there before.
        private static void WithRegistry(string serverDir, Action body)
        {
            string[] names = { "UTENTE", "DIRSERVER", "LOCALDIR" };
            string[] values = { "ADMIN", serverDir, serverDir };
            // Holds each name's earlier value, or null where the name did not exist.
            var saved = new object[names.Length];
            using (RegistryKey key = Registry.CurrentUser.CreateSubKey(ConfigKey))
            {
                for (int i = 0; i < names.Length; i++)
                {
                    saved[i] = key.GetValue(names[i]);
                    key.SetValue(names[i], values[i]);
                }
            }
            // The finally block restores the registry even when body throws, for example on a
            // failed Assert.
            try
            {
                body();
            }
            finally
            {
                using (RegistryKey key = Registry.CurrentUser.CreateSubKey(ConfigKey))
                    for (int i = 0; i < names.Length; i++)
                        if (saved[i] == null) key.DeleteValue(names[i], false); else key.SetValue(names[i], saved[i]);
            }
        }
    }
}
