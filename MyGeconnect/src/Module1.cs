/*
 * Loads a program's startup settings and connects to its company database.
 * Geconnect.LeggiConfigurazione reads a user code and a server directory from a per-user registry
 * key, then opens CONFIG.MDB in that directory. From it, it reads the user's printers and mail,
 * the settings of the company picked by GeCodiceDITTA, and a license key. Every result goes into
 * static fields of mdlGR, which the Geconnect properties only read back. If mdlGR.ValidateLicense
 * accepts the key for the C: volume serial and the company type is ACCESS, the shared DBcrx
 * connection is opened. Callers set GeCodiceDITTA, call LeggiConfigurazione, then read the
 * properties.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using ADODB;
using System.Runtime.InteropServices;
using InteractiveStudios.QlmLicenseLib;

namespace MyGeconnect 
{
	/// <summary>
	/// Holds no state except the company code; every Valore property reads a static field of mdlGR,
	/// so all instances see the values from the latest LeggiConfigurazione call by any instance.
	/// </summary>
	public class Geconnect
	{
        /// <summary>
        /// Must be set before LeggiConfigurazione, because only its leading numeric part picks the
        /// DITTE0F row.
        /// </summary>
        public String pGeCodiceDITTA;
		
		public String GeCodiceDITTA
		{
			set
			{
                pGeCodiceDITTA = value;
			}
			get
			{
				return pGeCodiceDITTA;
			}
		}
		
		/// <summary>
		/// Returns the shared connection, which LeggiConfigurazione opens only when the license is
		/// accepted and the company type is ACCESS; otherwise it stays as it was before the call.
		/// </summary>
		public Connection ValoreDBCONNECT
		{
			get
			{
				return mdlGR.DBcrx;
			}
		}
		
		public String ValoreCodiceDitta
		{
			get
			{
				return mdlGR.xcodiceditta;
			}
		}
		
		public String ValoreInitDescrDitta
		{
			get
			{
				return mdlGR.InitDescrDitta;
			}
		}
		
		public String ValoreTIPODATABASE
		{
			get
			{
				return mdlGR.xTIPODATABASE;
			}
		}
		
		public String ValorePATHFILEMDB
		{
			get
			{
				return mdlGR.xPATHFILEMDB;
			}
		}
		
		public String ValoreUSERSQL
		{
			get
			{
				return mdlGR.xUSERSQL;
			}
		}
		
		public String ValorePASSWORDSQL
		{
			get
			{
				return mdlGR.xPASSWORDSQL;
			}
		}
		
		public String ValoreSERVERSQL
		{
			get
			{
				return mdlGR.xSERVERSQL;
			}
		}
		
		public String ValorePROVIDER
		{
			get
			{
				return mdlGR.xPROVIDER;
			}
		}
		
		public String ValorePORTA
		{
			get
			{
				return mdlGR.xPORTA;
			}
		}
		
		public String ValoreDATABASE
		{
			get
			{
				return mdlGR.xDATABASE;
			}
		}
		
		public String ValorerDIRSTAMPE
		{
			get
			{
				return mdlGR.xDIRSTAMPE;
			}
		}
		
		public String ValoreFotoDir
		{
			get
			{
				return mdlGR.FotoDir;
			}
		}
		
		public String ValDirDocumenti
		{
			get
			{
				return mdlGR.XDirDocumenti;
			}
		}
		
		public String ValoreSMTP
		{
			get
			{
				return mdlGR.XSMTP;
			}
		}
		
		public String ValoreTipoConnessione
		{
			get
			{
				return mdlGR.TipoConnessione;
			}
		}
		
		public String ValoreServerDir
		{
			get
			{
				return mdlGR.ServerDir;
			}
		}
		
		public String ValoreMyMail
		{
			get
			{
				return mdlGR.MyMail;
			}
		}
		
		public String ValoreStampanteBolle
		{
			get
			{
				return mdlGR.StampanteBolle;
			}
		}
		
		public String ValoreStampanteProd
		{
			get
			{
				return mdlGR.StampanteProd;
			}
		}
		
		/// <summary>
		/// Returns "SI" or "NO" as set by ValidateLicense, or null if validation has not yet set
		/// it.
		/// </summary>
		public String ValoreLicenza
		{
			get
			{
				return mdlGR.StatoLicenza;
			}
		}
		
		/// <summary>
		/// Returns the CONFIG.MDB string after the configuration is read, replaced by the company
		/// database string only on the ACCESS path.
		/// </summary>
		public String ValoreConnectionString
		{
			get
			{
				return mdlGR.StringaConnect;
			}
		}


        // *************************************************************************
        // * SUBROUTINE LEGGI CONFIGURAZIONE
        // *************************************************************************
        public void LeggiConfigurazione()
        {
            // Local connection to the configuration database; it is used only for the four reads
            // below and is closed before the license is checked.
            var conn = new ConnectionClass();


            string str, MIAQUERY, Local_CODEUTE;
            // Slots 1 to 6 are joined in index order to form the CONFIG.MDB password, so the order
            // of these assignments does not matter; the other slots are not used.
            mdlGR.AZXRT[1] = "DB_PWD_1";
            mdlGR.AZXRT[3] = "DB_PWD_3";
            mdlGR.AZXRT[4] = "DB_PWD_4";
            mdlGR.AZXRT[6] = "DB_PWD_6";
            mdlGR.AZXRT[2] = "DB_PWD_2";
            mdlGR.AZXRT[5] = "DB_PWD_5";
            // Slots 1 to 6 are joined into the product key that ValidateLicense passes to
            // DefineProduct, so they must be filled before it runs.
            mdlGR.YTFGHT[1] = "PRODUCT_KEY_1";
            mdlGR.YTFGHT[2] = "PRODUCT_KEY_2";
            mdlGR.YTFGHT[3] = "PRODUCT_KEY_3";
            mdlGR.YTFGHT[4] = "PRODUCT_KEY_4";
            mdlGR.YTFGHT[5] = "PRODUCT_KEY_5";
            mdlGR.YTFGHT[6] = "PRODUCT_KEY_6";

            // Passed by reference because GetSerialNumber marshals the drive root as a
            // by-reference string.
            str = "C:\\";

            // Decimal text of the C: volume serial, for example -1234 becomes "-1234"; it must
            // match the machine code that ValidateLicense builds, and it is the SKEY of the
            // per-machine license row.
            string str1 = Conversions.ToString(mdlGR.GetSerialNumber(ref str));
            str1 = Strings.Trim(str1);
            Local_CODEUTE = Conversions.ToString(MyGeconnect.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\EVTAVAN\\Config", "UTENTE", "") );
            mdlGR.ServerDir = Conversions.ToString(MyGeconnect.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\EVTAVAN\\Config", "DIRSERVER", ""));
            mdlGR.LocalDir = Conversions.ToString(MyGeconnect.My.MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\EVTAVAN\\Config", "LOCALDIR", ""));
            // The registry value is joined directly to the file name, so it must end with a path
            // separator.
            mdlGR.FileConfig = mdlGR.ServerDir + "CONFIG.MDB";
            mdlGR.StringaConnect = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" + mdlGR.FileConfig + ";;Jet OLEDB:Database Password=" + mdlGR.AZXRT[1] + mdlGR.AZXRT[2] + mdlGR.AZXRT[3] + mdlGR.AZXRT[4] + mdlGR.AZXRT[5] + mdlGR.AZXRT[6];
            conn.ConnectionString = mdlGR.StringaConnect;
            conn.ConnectionTimeout = 40;
            conn.Open();

            // Doubling single quotes keeps a user code such as O'NEIL inside the SQL string
            // literal.
            MIAQUERY = "Select USERCFG0F.* From USERCFG0F Where (USERCFG0F.FUTENTE = '" + Strings.Replace(Local_CODEUTE, "'", "''") + "' ) ";
            // T1 is one shared recordset, so each query must close it before the next Open.
            mdlGR.T1.Open(MIAQUERY, conn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic); // 3
            // The first test moves to the first row when the recordset is not at both ends; the
            // second test reads fields only when there is a current row. With no match, the
            // earlier static values are kept.
            if (!mdlGR.T1.EOF | !mdlGR.T1.BOF)
            {
                mdlGR.T1.MoveFirst();
            }
            if (!mdlGR.T1.EOF & !mdlGR.T1.BOF)
            {
                mdlGR.StampanteBolle = Conversions.ToString(mdlGR.T1.Fields["FSTAMPABOLLE"].Value);
                mdlGR.StampanteProd = Conversions.ToString(mdlGR.T1.Fields["FSTAMPAPROD"].Value);
                mdlGR.MyMail = Conversions.ToString(mdlGR.T1.Fields["FMYMAIL"].Value);
            }
            mdlGR.T1.Close();
            //
            MIAQUERY = "Select DITTE0F.* From DITTE0F Where (CODICEDITTA = " + Conversions.ToString(Conversion.Val(GeCodiceDITTA)) + " ) Order by CODICEDITTA";
            mdlGR.T1.Open(MIAQUERY, conn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic); //3
            if (!mdlGR.T1.EOF | !mdlGR.T1.BOF)
            {
                mdlGR.T1.MoveFirst();
            }
            if (!mdlGR.T1.EOF & !mdlGR.T1.BOF)
            {
                mdlGR.xcodiceditta = Conversions.ToString(mdlGR.T1.Fields["CODICEDITTA"].Value);
                mdlGR.InitDescrDitta = Conversions.ToString(mdlGR.T1.Fields["DESCRDITTA"].Value);
                mdlGR.xTIPODATABASE = Conversions.ToString(mdlGR.T1.Fields["TIPODATABASE"].Value);
                mdlGR.xPATHFILEMDB = Conversions.ToString(mdlGR.T1.Fields["PATHFILEMDB"].Value);
                mdlGR.xUSERSQL = Conversions.ToString(mdlGR.T1.Fields["USERSQL"].Value);
                mdlGR.xPASSWORDSQL = Conversions.ToString(mdlGR.T1.Fields["PASSWORDSQL"].Value);
                mdlGR.xSERVERSQL = Conversions.ToString(mdlGR.T1.Fields["SERVERSQL"].Value);
                mdlGR.xPROVIDER = Conversions.ToString(mdlGR.T1.Fields["PROVIDER"].Value);
                mdlGR.xPORTA = Conversions.ToString(mdlGR.T1.Fields["PORTA"].Value);
                mdlGR.xDATABASE = Conversions.ToString(mdlGR.T1.Fields["DATABASE"].Value);
                mdlGR.xDIRSTAMPE = Conversions.ToString(mdlGR.T1.Fields["DIRSTAMPE"].Value);
                mdlGR.FotoDir = Conversions.ToString(mdlGR.T1.Fields["DIRFOTO"].Value);
                mdlGR.XDirDocumenti = Conversions.ToString(mdlGR.T1.Fields["DIRDOCUMENTI"].Value);
                mdlGR.XSMTP = Conversions.ToString(mdlGR.T1.Fields["SMTP"].Value);
            }
            mdlGR.T1.Close();
            //CONTROLLO DELLA LICENZA
            MIAQUERY = "Select SNUMBER0F.* From SNUMBER0F WHERE SKEY = 'A'";
            mdlGR.T1.Open(MIAQUERY, conn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic); // 3
            if (!mdlGR.T1.EOF | !mdlGR.T1.BOF)
            {
                mdlGR.T1.MoveFirst();
            }
            if (!mdlGR.T1.EOF & !mdlGR.T1.BOF)
            {
                mdlGR.licenseKey = Conversions.ToString(mdlGR.T1.Fields["SNUMBER"].Value);
            }
            mdlGR.T1.Close();
            //CONTROLLO DELLA LICENZA
            MIAQUERY = "Select SNUMBER0F.* From SNUMBER0F Where (SKEY = '" + str1 + "' ) ";
            mdlGR.T1.Open(MIAQUERY, conn, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic); // 3
            if (!mdlGR.T1.EOF | !mdlGR.T1.BOF)
            {
                mdlGR.T1.MoveFirst();
            }
            if (!mdlGR.T1.EOF & !mdlGR.T1.BOF)
            {
                mdlGR.licenseKey = Conversions.ToString(mdlGR.T1.Fields["SNUMBER"].Value);
            }
            mdlGR.T1.Close();
            // The configuration connection is closed before validation; the values already copied
            // into mdlGR remain.
            conn.Close();
            // When the license is rejected, the company connection is not opened, but every
            // configuration value read above stays available.
            if (mdlGR.ValidateLicense() == false)
            {
                return;
            }
            string str2 = mdlGR.xTIPODATABASE;
            // Only the ACCESS type opens a connection here; for any other value DBcrx and
            // TipoConnessione are left as they were.
            if(str2 == "ACCESS")
            {
                // Path and database name are joined with no separator, so xPATHFILEMDB must end
                // with one.
                mdlGR.StringaConnect = "Provider="+ mdlGR.xPROVIDER + ";Data Source="+ mdlGR.xPATHFILEMDB + mdlGR.xDATABASE +";;Jet OLEDB:Database Password="+ mdlGR.xPASSWORDSQL + ";Persist Security Info=False"; 
                // ADO does not allow the ConnectionString of an open connection to be changed, so
                // an open DBcrx is closed first.
                if ((mdlGR.DBcrx.State & (int)ObjectStateEnum.adStateOpen) != 0)
                {
                    mdlGR.DBcrx.Close();
                }
                mdlGR.DBcrx.ConnectionString = mdlGR.StringaConnect;
                mdlGR.DBcrx.ConnectionTimeout = 40;
                mdlGR.DBcrx.Open();
                mdlGR.TipoConnessione = "MDB";
            }
        }
    }

    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    internal sealed class mdlGR
    {
        // ************************************************************************************

        [DllImport("kernel32.dll", EntryPoint = "GetVolumeInformationA", ExactSpelling = true, CharSet = CharSet.Ansi, SetLastError = true)]
        private static extern int GetVolumeInformation([MarshalAsAttribute(UnmanagedType.VBByRefStr)] ref
									       string lpRootPathName, [MarshalAsAttribute(UnmanagedType.VBByRefStr)] ref
									     string lpVolumeNameBuffer, int nVolumeNameSize, ref int
									   lpVolumeSerialNumber, ref int lpMaximumComponentLength, ref int lpFileSystemFlags, [MarshalAsAttribute(UnmanagedType.VBByRefStr)] ref
									  string lpFileSystemNameBuffer, int nFileSystemNameSize);

        // Codici di stato della licenza
        private const int StatusOK = 2;
        /// <summary>
        /// Each status is a single bit, so one value from GetStatus can carry several of them at
        /// once; IsTrue tests them.
        /// </summary>
        private const int StatusGhostMode = 4;
        private const int StatusInvalid = 8;
        private const int StatusTrialExpired = 16;
        private const int StatusRentalExpired = 32;
        private const int StatusExpired = 64;
        private const int StatusWrongVersion = 128;
        private const int StatusWrongMachine = 256;

        /// <summary>
        /// Holds the CONFIG.MDB string during LeggiConfigurazione and is overwritten by the company
        /// string on the ACCESS path.
        /// </summary>
        public static String StringaConnect;
        public static String TipoConnessione;
        public static String Nomef;
        public static String ServerDir;

        public static String MyMail;
        public static String StampanteBolle;
        public static String StampanteProd;

        //DATI LICENZA
        public static String licenseKey;
        public static String StatoLicenza;

        // ***********************************************************************
        public static Connection DBcrx =new ADODB.ConnectionClass();    // CONNESSIONE AL DATABASE
        public static Recordset T =new ADODB.RecordsetClass();
        /// <summary>
        /// Recordset used one query after another by LeggiConfigurazione.
        /// </summary>
        public static Recordset T1 =new ADODB.RecordsetClass();
        public static String xDIRSTAMPE = "";
        public static String xDATABASE = "";
        public static String xPORTA = "";
        public static String xPROVIDER = "";
        public static String xSERVERSQL = "";
        public static String xPATHFILEMDB = "";
        public static String xTIPODATABASE = "";
        public static String xcodiceditta = "";
        public static String xUSERSQL = "";
        public static String xPASSWORDSQL = "";
        public static String vpassfile = "";
        public static String FileConfig = "";
        public static String LocalDir = "";
        // ***********************************************************************
        public static String StringaSql = Microsoft.VisualBasic.CompilerServices.Conversions.ToString(true);
        public static String TableToOpen = "";
        public static String Abilit = "";
        public static String InitDescrDitta = "";
        public static String FotoDir = "";
        public static String XDirDocumenti = "";
        public static String XSMTP = "";
        // *********DICHIARAZIONE ARRAY PER MASCHERAMENTO STRINGA SCELTA PER DATABASE AVERE 8 POSIZIONI
        public static String[] AZXRT = new string[21];
        public static String[] YTFGHT = new string[31];

        /* FUNZIONE DI LICENZA*/
        public static bool ValidateLicense()
        {
            bool returnValue = false;
            String licensedKey;
            int iresult;
            // This is the value returned; it starts false, so a status that matches none of the
            // branches below yields false.
            bool running = false;
            QlmLicense myLicense = new QlmLicense();
            myLicense.DefineProduct(2, "EvtaVan", 1, 0, YTFGHT[1] + YTFGHT[2] + YTFGHT[3] + YTFGHT[4] + YTFGHT[5] + YTFGHT[6], "{00000000-0000-0000-0000-000000000000}");

            String drive = "C:\\";
            var response = "";
            // Str gives nonnegative numbers a leading space, so 1234 becomes " 1234" and then
            // "1234" after Trim, the same text LeggiConfigurazione uses as SKEY.
            Int32 driveSerialNumber = GetSerialNumber(ref drive);
            response = Strings.Trim(Conversion.Str(driveSerialNumber));            
            String localMachineCode = response;
            try
            {
                // Checks the licenseKey left by LeggiConfigurazione against this machine code; the
                // status flags are read only after this call.
                licensedKey = myLicense.ValidateLicenseEx(licenseKey, localMachineCode);
                iresult = (int)myLicense.GetStatus();
                var daysRemaining = myLicense.DaysLeft;

                // Rejection flags are checked first, so they win over Ok or GhostMode. Example:
                // status 6 (Ok plus GhostMode) fails every test here, because 6 & 8 = 0 and so on,
                // then takes the GhostMode branch.
                if (IsTrue(iresult, StatusInvalid) || IsTrue(iresult, StatusTrialExpired) || IsTrue(iresult, StatusRentalExpired) || IsTrue(iresult, StatusWrongMachine) || IsTrue(iresult, StatusWrongVersion))
                {
                    StatoLicenza = "NO";
                    returnValue = false;
                    running = false;
                }
                else if (IsTrue(iresult, StatusGhostMode))
                {
                    // A GhostMode status is accepted unless the Expired bit is also set.
                    if (IsTrue(iresult, StatusExpired))
                    {
                        StatoLicenza = "NO";
                        returnValue = false;
                        running = false;
                    }
                    else
                    {
                        returnValue = true;
                        StatoLicenza = "SI";
                        running = true;
                    }

                }
                else if (IsTrue(iresult, StatusOK))
                {
                    StatoLicenza = "SI";
                    returnValue = true;
                    running = true;
                }
            }
            finally
            {
            }
            return running;
        }

        /// <summary>
        /// Returns true when one value's bits are a subset of the other's. Example: 6 and 4 give 4
        /// == 4, so true; 2 and 8 give 0, which equals neither, so false. A first argument of 0
        /// always gives true.
        /// </summary>
        public static bool IsTrue(int nVal1, int nVal2)
        {
            bool returnValue;

            if ((nVal1 & nVal2) == nVal1 | (nVal1 & nVal2) == nVal2)
                returnValue = true;
            else
                returnValue = false;

            return returnValue;
        }

	/// <summary>
	/// Returns the volume serial of the root path passed in, such as "C:\\"; the call's result code
	/// is not checked, so a failed call returns the initial 0.
	/// </summary>
	public static Int32 GetSerialNumber(ref String strDrive)
        {
            Int32 returnValue, lpVolumeSerialNumber;
            String VolumeName, FileSystemNameBuffer=string.Empty;
            Int32 nVolumenameSize, retval;
            Int32 MaximumComponentLength, FileSystemFlags;

            // 255-character zero-filled buffers receive the volume and file-system names; their
            // lengths, 255 each, are passed as the buffer sizes.
            VolumeName = new string('\0', 255);
            nVolumenameSize = (int)Strings.Len(VolumeName);
            //**********Passa il NumeroSeriale********************+
            lpVolumeSerialNumber = 0;
            //**********La dimensione del nome del Volume max dimens=256***
            MaximumComponentLength = 0;
            //*********** le proprieta' del del file system
            FileSystemFlags = 0;
            //************passa la stringa indicante il nome del file system**
            FileSystemNameBuffer = new string('\0', 255);
            //*******************************************
            retval = GetVolumeInformation(ref strDrive, ref VolumeName, nVolumenameSize, ref lpVolumeSerialNumber, ref MaximumComponentLength, ref FileSystemFlags, ref FileSystemNameBuffer, Strings.Len(FileSystemNameBuffer));
            // The serial is an Int32, so a serial with the top bit set comes back negative.
            returnValue = lpVolumeSerialNumber;
            return returnValue;
        }
    }
}
