/*
 * Keeps one declaration model per form year and, each time a model is read, fills the one chosen
 * by the version number from the shared cDataPMS through SetData. SaveToXML recalculates the
 * application data first, then reads the model matching the version, serializes it and writes it
 * to a file, so every save reflects the current data. The date and number helpers turn the
 * application's text values into the formats the declaration uses.
 */
using System;
using System.Runtime.InteropServices;
using TALDERA;


namespace TALDERA
{
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("F8DFC273-25B9-4761-BC62-47BD6F42EDDA")]
    public partial class cDataLORROZA
    {
        private PELRAZO.declarationdactiviteprofessionnelle _dap = new PELRAZO.declarationdactiviteprofessionnelle();
        private SELLETIA.declarationdactiviteprofessionnelle _dap2015 = new SELLETIA.declarationdactiviteprofessionnelle();
        private ZENBEVIO.declarationdactiviteprofessionnelle _dap2016 = new ZENBEVIO.declarationdactiviteprofessionnelle();
        private PELRAZO2017.declarationdactiviteprofessionnelle _dap2017 = new PELRAZO2017.declarationdactiviteprofessionnelle();

        /// <summary>
        /// Source for every SetData call; it must be set by the constructor before any model is
        /// read or saved.
        /// </summary>
        private cDataPMS data = null;

        private System.DateTime lastSynchro = DateTime.Now;
        /// <summary>
        /// Chooses both the model and the filler: 2015, 2016 and 2017 each have their own, and any
        /// other value, including 0, falls back to the base model.
        /// </summary>
        private int iVersion = 0;

        public cDataLORROZA(cDataPMS data, int iVersion)
        {
            this.data = data;
            this.iVersion = iVersion;
        }


        public void Dispose()
        {
            _dap = null;
            _dap2015 = null;
            _dap2016 = null;
            data = null;
        }

        internal object dap
        {
            get
            {
                // The model is refilled on every read, so two reads with a data change in between
                // give different content.
                SetData(data);

                object o = null;

                switch (iVersion)
                {
                    case 2015:
                        o = _dap2015;
                        break;
                    case 2016:
                        o = _dap2016;
                        break;
                    case 2017:
                        o = _dap2017;
                        break;
                    default:
                        o = _dap;
                        break;
                }

                return o;
            }
        }

        private object dap2015
        {
            get
            {
                SetData(data);
                object o = _dap2015;
                return o;
            }
        }

        private object dap2016
        {
            get
            {
                SetData(data);
                object o = _dap2016;
                return o;
            }
        }

        private object dap2017
        {
            get
            {
                SetData(data);
                object o = _dap2017;
                return o;
            }
        }

        public int version
        {
            get { return iVersion; }
        }
         


        public void SaveToXML(string sFileNameXML)
        {
            // Runs before the model getter below, so SetData copies figures that have just been
            // recomputed.
            data.CalculTout();

            switch (version)
            {
                case 2015:
                    System.IO.File.WriteAllText(sFileNameXML, global.Serialize(dap2015));
                    break;
                case 2016:
                    System.IO.File.WriteAllText(sFileNameXML, global.Serialize(dap2016));
                    break;
                case 2017:
                    System.IO.File.WriteAllText(sFileNameXML, global.Serialize(dap2017));
                    break;
                default:
                    System.IO.File.WriteAllText(sFileNameXML, global.Serialize(dap));
                    break;
            }
        }

        /// <summary>
        /// Swaps the first two fields of a day/month/year string, e.g. "25/12/2015" gives
        /// "12/25/2015"; only the characters at fixed positions are used, so the separators in the
        /// input are never checked.
        /// </summary>
        private string stringToDapDate(string s)
        {
            string result = "";
            try
            {
                string j = s.Substring(0, 2);
                string m = s.Substring(3, 2);
                string a = s.Substring(6, 4);
                result = m + "/" + j + "/" + a;
            }
            catch { }
            return result;
        }

        private string stringToDapInt(string s)
        {
            // An empty field becomes "0"; any other text goes to global.StringToLong.
            if (s == "") return "0";
            else
                return global.StringToLong(s).ToString();
        }

        private string strinToPhoneNumber(string s)
        {
            string result = "";
            int i = 0;
            for (int j = 0; j < s.Length; j++)
            {
                i = i + 1;
                if (i == 3)
                {
                    i = 1;
                }
                result = result + s[j];
            }
            return result;
        }

        /// <summary>
        /// Called by every model getter, so it runs once for each read of a model.
        /// </summary>
        private void SetData(cDataPMS data)
        {
            switch (iVersion)
            {
                case 2015:
                    SetData_v2015(data);
                    break;
                case 2016:
                    SetData_v2016(data);
                    break;
                case 2017:
                    SetData_v2017(data);
                    break;
                default:
                    SetData_v2_00(data);
                    break;
            }
        }
    }
}
