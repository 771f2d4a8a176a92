/*
 * Holds a set of public struct records for test, run and setup values, plus helpers that turn a
 * float into text with an SI prefix (p, n, µ, m, k, M, G) and a scale factor, map a short mnemonic
 * to a unit symbol, and convert between a digit string and a letter code. The three formatting
 * helpers share one decade scheme: the magnitude is compared with powers of 1000 and multiplied by
 * the matching factor, so a value from 1e-12 to below 1e12 shows a figure from 1 to below 1000.
 * Wandle parses text and hands numbers to the private GetValueWithUnit, Wandlex takes a float
 * directly, and Wandle2 takes a caller format. A GetEinheit result fits the unit argument Eh of
 * those helpers. No method keeps state between calls.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace MTrafodll
{
    /// <summary>
    /// Every method is an instance method, but none reads or writes a field of the instance, so any
    /// instance gives the same results.
    /// </summary>
    public class MTrafo
    {
        /// <summary>
        /// Four text fields; run embeds one as F, so copying a run copies its Filter too.
        /// </summary>
        public struct Filter
        {
            public string Part;
            public string Unit;
            public string Oper;
            public string Batch;
        }

        // CONSTANTS
        public const int Part = 1;
        public const int Fixture = 2;
        public const int Header = 3;
        public const int Bins = 4;
        public const int Listing = 5;
        public const int Custom = 6;

        /// <summary>
        /// Mutable struct: assigning a Test or passing it by value copies every field, so a change
        /// to the copy does not reach the original. Standard is typed object, so a value type
        /// stored there is boxed.
        /// </summary>
        public struct Test
        {
            public string Mnemonic;
            public string PIN;
            public string TestID;
            public string Label;
            public string Unit2;
            public int AzWert;
            public double MaxLimit;
            public double MinLimit;
            public object Standard;
            public float Soll;
            public double Wert;
            public double WMaxLimit;
            public double WMinLimit;
            public double WWwert;
            public float WFaktor;
            public string WEh;
            public string Checktyp;
            public int Start;
            public int Nummer;
            public double Result;
            public int resultPos;
            public string Pol;
            public string SollPol;
            public int PassFail;
            public string SPass;
            public int PolPassfail;
            public string SPolPass;
            public string OC_Comp;
            public string SC_Comp;
            public string Load_Comp;
            public string TestStatus;
            public string Eh;
        }

        /// <summary>
        /// Record of path, port, flag and counter fields; like the other structs here it is copied
        /// whole on assignment.
        /// </summary>
        public struct allgemein
        {
            public string MK3Path;
            public string EditorPfad;
            public string ServPfad;
            public string ProgPfad;
            public string FileName;
            public bool ComDireckt;
            public string ComPort;
            public string ComPortServer;
            public string ComportEditor;
            public string IniDatei;
            public string ApplikationsPath;
            public string Datapath;
            public int OverallPassFail;
            public string Gerät;
            public string VersNr;
            public string APPID;
            public string SerNr;
            public int recNr;
            public bool MesswertOK;
            public string FM1;
            public string FM2;
            public int NurGut;
            public int AFlag;
            public bool Gescannt;
            public bool CloudOK;
            public bool Compensation;
            public bool NeuScannen;
            public string Test;
            public string scanneranschluss;
            public bool AutoStart;
            public string Autodruck;
            public bool AutoSave;
            public bool AutoIncr;
            public string Funktion;
            public string Frequenz;
            public string Volt;
            public string EH1;
            public string EH2;
            public string EH3;
            public string EH4;
            public string Fname;
            public bool Schreiben;
            public bool Aktiv;
            public int MZähler;
            public bool DBAktiv;
            public string Dropbox;
            public string DatFileName;
            public string FileArt;
            public string AutoSaveOption;
            public string Failbeepfile;
            public int FailBeepOn;
        }

        /// <summary>
        /// No method of this class fills these fields; they are carried as a plain bundle.
        /// </summary>
        public struct grafwert
        {
            public float TKmin;
            public float TKmax;
            public string TKFunk;
            public float TKalpha;
            public double Mittw;
            public float MinWert;
            public float MaxWert;
            public float MinLimit;
            public float MaxLimit;
            public float Stdabw;
            public string CheckTyp;
            public float CP;
            public float CPm;
            public float CPi;
            public float CPo;
            public float CPu;
            public float CPk;
            public float varianz;
            public float Median;
            public float Sollwert;
            public string Unit3;
        }

        /// <summary>
        /// A new grunddaten has its DateTime fields at DateTime.MinValue, its strings null and its
        /// counts zero.
        /// </summary>
        public struct grunddaten
        {
            public string TestId;
            public string TestID2;
            public string TestID3;
            public string TestID4;
            public int TestNr;
            public int TestNr2;
            public int TestNr3;
            public int TestNr4;
            public string BatchID;
            public string Batch;
            public string UnitName;
            public string UnitID;
            public string UnitTyp;
            public string AtUnitID;
            public string ATFirmware;
            public string FirmwareID;
            public string Filename;
            public string ServerVersion;
            public int ServerCom;
            public string PartID;
            public string Part;
            public string AQL;
            public string FixtureID;
            public string Fixture;
            public string Compensation;
            public string options;
            public string Firma;
            public DateTime StartZeit;
            public DateTime EendZeit;
            public string Benutzer;
            public DateTime Datum;
            public DateTime Zeit;
            public long Anzahl;
            public long Gut;
            public long Schlecht;
            public long ReRun;
            public string PassFail;
            public float GutP;
            public float Schlechtp;
            public float ReRunP;
            public string Serie1;
            public string Serie2;
            public int Weight1;
            public int Weight2;
            public int Weight3;
            public int Weight4;
            /// <summary>
            /// Array field: it is null in a default struct, and copying a grunddaten copies only
            /// the reference, so both copies share and change the same elements.
            /// </summary>
            public int[] SQL;
            public int StartPos;
            public string StartStr;
            public int EndPos;
            public string EndStr;
            public string EndZeit;
            public float MaxSpannung;
            public string dbname;
            public bool ProgTbl;
            public int maxtest;
            public bool neu_result;
            public bool neu_grund;
            public string partseriennummer;
            public bool MesswertOK;
            public string DDate;
            public string DNote;
            public string MK3pfad;
            public bool Tempkorr;
            public float TM;
            public float TK;
            public float Alpha;
            public bool abbruch;
            public int AktKonf;
            public bool Aktualisieren;
            public int Registriert;
        }

        public struct gtabelle
        {
            public string Firma;
            public string ATUnitID;
            public string UnitID;
            public string UnitName;
            public string RunID;
            public string BatchID;
            public string TestID;
            public string TestID2;
            public string TestID3;
            public string TestID4;
            public int Test;
            public long TestNr;
            public long TestNr2;
            public long TestNr3;
            public long TestNr4;
            public string PartID;
            public long ProgID;
            public string UnitTyp;
            public float TempNr;
            public string TempID;
            public string Korrart;
        }

        public struct readings
        {
            public double Reading;
            public string Pass;
            public string Pol;
            public string PPass;
            public string ResultID;
            public string RunID;
            public string TestID;
            public string TestNr;
            public string OC_Comp;
            public string SC_Comp;
            public string Load_Comp;
            public string testStatus;
            public DateTime dateTime;
        }

        public struct rsoptions
        {
            public bool atrlesen;
            public bool excelanzeige;
        }

        public struct rsstatus
        {
            public int Break;
            public int CD;
            public int Cts;
            public int Dsr;
            public int ServEndeZ;
            public int ATEndeZ;
            public int AW;
            public int AW2;
        }

        /// <summary>
        /// F is a nested struct, so run.F.Part = x works on a variable but not on a run returned by
        /// a property or method.
        /// </summary>
        public struct run
        {
            public string RunID;
            public long ResultNr;
            public string SerialNr;
            public DateTime Time;
            public string Cycle;
            public double MCycle;
            public string Pass;
            public string Part;
            public string Fixtur;
            public Filter F;
        }

        /// <summary>
        /// Picks an SI prefix from |T| in steps of 1000, sets Faktor to the multiplier and WEh to
        /// the prefixed unit, and formats T*Faktor with three decimals; every branch assigns both
        /// ref values. Example: T = 0.0047f with Eh = "F" fails the 0.001 test and passes the 1
        /// test, so Faktor = 1000, WEh = "mF" and the text is "4.700 mF", with the decimal mark of
        /// the current culture. With NurMW true the unit is left off and the text ends in the
        /// pattern's space.
        /// </summary>
        public string Wandlex(float T, string Eh, ref string WEh, ref double Faktor, bool NurMW = false)
        {
            string Ergebnis;
            float Y;
            Y = Math.Abs(T);

            // Zero is handled first so it keeps the bare unit; otherwise it would pass the pico
            // test below, as would any value under 1e-9.
            if (Y == 0)
            {
                Faktor = 1.0;
                WEh = Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else if (Y < 0.000000001f)
            {
                Faktor = 1000000000000.0;
                WEh = "p" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else if (Y < 0.000001f)
            {
                Faktor = 1000000000.0;
                WEh = "n" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else if (Y < 0.001f)
            {
                Faktor = 1000000.0;
                WEh = "µ" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else if (Y < 1f)
            {
                Faktor = 1000.0;
                WEh = "m" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else if (Y < 1000f)
            {
                Faktor = 1.0;
                WEh = Eh;
                Ergebnis = Strings.Format(T, "###0.000 ");
            }
            else if (Y < 1e6f)
            {
                // From here on the factors are reciprocals, so Faktor times the raw value still
                // gives the shown figure: 2500 V gives Faktor 0.001 and "2.500 kV".
                Faktor = 1.0 / 1000.0;
                WEh = "k" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else if (Y < 1e9f)
            {
                Faktor = 1.0 / 1000000.0;
                WEh = "M" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }
            else
            {
                Faktor = 1.0 / 1e9;
                WEh = "G" + Eh;
                Ergebnis = Strings.Format(T * Faktor, "###0.000 ");
            }

            // NurMW drops only the unit text; Faktor and WEh are still set for the caller.
            if (!NurMW)
                Ergebnis = Ergebnis + WEh;
            return Ergebnis;
        }

        /// <summary>
        /// Reads a number whether its decimal mark is a dot or a comma; text that is no number gives 0.
        /// </summary>
        public float StringToSingle(string t)
        {
            float Wert;
            // Replacing the comma before an invariant-culture parse makes "3,3" and "3.3" both
            // 3.3, but a grouped value like "1.234,5" becomes "1.234.5" and fails, and since
            // NumberStyles.Float allows no group separators, "1,000" reads as 1. On failure
            // TryParse leaves 0 in Wert; null is read as empty text.
            float.TryParse((t ?? "").Trim().Replace(",", "."), System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out Wert);
            return Wert;
        }

        /// <summary>
        /// Numeric text goes through Conversions.ToSingle, which uses the current culture's decimal
        /// mark, unlike StringToSingle, and then through GetValueWithUnit. Other text comes back as
        /// t, a space and Eh, and WEh and Faktor keep whatever the caller passed in.
        /// </summary>
        public string Wandle(string t, string Eh, ref string WEh, ref double Faktor)
        {
            if (Information.IsNumeric(t))
            {
                return GetValueWithUnit(Conversions.ToSingle(t), Eh, ref WEh, ref Faktor);
            }
            else
            {
                return t + " " + Eh;
            }
        }

        /// <summary>
        /// Same thresholds and factors as Wandlex, but the prefix letter is literal text in the
        /// format pattern and Eh is always appended, so 0.0047f with "F" gives "4.700 mF". Only
        /// Wandle calls it.
        /// </summary>
        private string GetValueWithUnit(float X, string Eh, ref string WEh, ref double Faktor)
        {
            float Y;
            Y = Math.Abs(X);

            string Ergebnis;

            // Zero gives "0.000 " plus the bare unit, with Faktor 1.
            if (Y == 0)
            {
                Faktor = 1.0;
                WEh = Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 ") + Eh;
            }
            else if (Y < 0.000000001f)
            {
                // In each prefixed branch the letter in the pattern must match the one put in WEh,
                // because the returned text is built from the pattern and not from WEh.
                Faktor = 1000000000000.0;
                WEh = "p" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 p") + Eh;
            }
            else if (Y < 0.000001f)
            {
                Faktor = 1000000000.0;
                WEh = "n" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 n") + Eh;
            }
            else if (Y < 0.001f)
            {
                Faktor = 1000000.0;
                WEh = "µ" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 µ") + Eh;
            }
            else if (Y < 1f)
            {
                Faktor = 1000.0;
                WEh = "m" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 m") + Eh;
            }
            else if (Y < 1000f)
            {
                Faktor = 1.0;
                WEh = Eh;
                Ergebnis = Strings.Format(X, "###0.000 ") + Eh;
            }
            else if (Y < 1e6f)
            {
                Faktor = 1.0 / 1000.0;
                WEh = "k" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 k") + Eh;
            }
            else if (Y < 1e9f)
            {
                Faktor = 1.0 / 1000000.0;
                WEh = "M" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 M") + Eh;
            }
            else
            {
                Faktor = 1.0 / 1e9;
                WEh = "G" + Eh;
                Ergebnis = Strings.Format(X * Faktor, "###0.000 G") + Eh;
            }

            return Ergebnis;
        }

        /// <summary>
        /// Same decade choice as Wandlex, but Fm is the caller's format pattern, the factor is a
        /// local float that is not returned, and the text is built once at the end. Example: t =
        /// "2500", Eh = "V", Fm = "0.0" gives Faktor 0.001 and "2.5 kV". Non-numeric text comes
        /// back as t, a space and Eh.
        /// </summary>
        public string Wandle2(string t, string Eh, string Fm)
        {
            string Ergebnis;

            if (Information.IsNumeric(t))
            {
                float X;
                X = Conversions.ToSingle(t);
                // Faktor starts at 0 and the zero branch leaves it there; X is 0 in that case, so
                // the returned text is Fm applied to 0, a space and the bare unit.
                float Faktor = 0f;
                string WEh;
                float Y;

                Y = Math.Abs(X);

                if (Y == 0)
                {
                    WEh = Eh;
                    Ergebnis = Strings.Format(X * Faktor, Fm) + Eh;
                }
                else if (Y < 0.000000001f)
                {
                    Faktor = 1000000000000.0f;
                    WEh = "p" + Eh;
                }
                else if (Y < 0.000001f)
                {
                    Faktor = 1000000000.0f;
                    WEh = "n" + Eh;
                }
                else if (Y < 0.001f)
                {
                    Faktor = 1000000.0f;
                    WEh = "µ" + Eh;
                }
                else if (Y < 1f)
                {
                    Faktor = 1000.0f;
                    WEh = "m" + Eh;
                }
                else if (Y < 1000f)
                {
                    Faktor = 1.0f;
                    WEh = Eh;
                }
                else if (Y < 1000000.0f)
                {
                    Faktor = 0.001f;
                    WEh = "k" + Eh;
                }
                else if (Y < 1000000000.0f)
                {
                    Faktor = 1e-06f;
                    WEh = "M" + Eh;
                }
                else
                {
                    Faktor = 1e-09f;
                    WEh = "G" + Eh;
                }

                // Every numeric branch ends here, so this is the text returned for numbers; the
                // digits come from Fm and the space before the unit comes from this line, not from
                // the pattern.
                Ergebnis = Strings.Format(X * Faktor, Fm) + " " + WEh;
            }
            else
            {
                Ergebnis = t + " " + Eh;
            }

            return Ergebnis;
        }

        /// <summary>
        /// Matches the mnemonic after trimming and upper-casing, so " cs " gives "F". Kurz must not
        /// be null, since ToUpper is called on it directly.
        /// </summary>
        public string GetEinheit(string Kurz)
        {
            switch (Kurz.ToUpper().Trim())
            {
                case "RIES":
                    {
                        return "";
                    }
                case "R":
                case "IR":
                case "RLS":
                case "RLP":
                case "RS":
                case "RP":
                    {
                        return "Ohm";
                    }
                case "C":
                case "C2":
                case "CS":
                case "CP":
                    {
                        return "F";
                    }
                case "HPAC":
                case "HPDC":
                    {
                        return "A";
                    }
                case "MAGI":
                case "ILK":
                    {
                        return "A";
                    }
                case "LL":
                case "LS":
                case "LP":
                case "LSB":
                case "LPB":
                case "LLO":
                case "L2":
                case "LX":
                    {
                        return "H";
                    }
                case "PHAS":
                    {
                        return "°";
                    }
                case "QL":
                case "CTY":
                case "Q":
                case "D":
                    {
                        return "";
                    }
                case "TRL":
                case "TR":
                case "OFF":
                    {
                        return "";
                    }
                case "VOC":
                case "LVOC":
                    {
                        return "V";
                    }
                case "WATT":
                case "STRW":
                    {
                        return "W";
                    }
                case "SURG":
                    {
                        return "V/S";
                    }
                // These return the symbol Ω, while the R group above returns the text "Ohm", so
                // the two groups spell the unit differently.
                case "Z":
                case "X":
                    {
                        return "Ω";
                    }
                case "Y":
                case "G":
                case "B":
                    {
                        return "S";
                    }
                // Any code not listed, including an empty string, gives an empty unit, so a
                // formatter given this result shows only a prefix: Wandlex(0.5f, "", ...) gives
                // "500.000 m".
                default:
                    {
                        return "";
                    }
            }
        }

        /// <summary>
        /// Maps digits to letters or letters to digits with two rules that alternate on each
        /// character read: the first, third and later odd steps use 90 minus the value, the even
        /// steps use 65 plus it. Empty text returns "".
        /// </summary>
        public string CreateId(string t)
        {
            int Num1;
            int Num2;
            string Free;
            bool Flag;
            int Lt;
            string Zeichen;
            int AAsc;

            Free = "";
            t = Strings.Trim(t);
            Num1 = 90;
            Flag = false;
            // Digits are read from zero-based index 1 to the end, so the leading digit is not
            // used, and a hyphen goes in before the digit at index 7. Example: "12345678" reads 2
            // to 8 and gives "XDVFTH-R", since 90-2 = 88 is 'X', 65+3 = 68 is 'D', and so on. A
            // one-digit input gives "".
            if (Information.IsNumeric(t))
            {
                Num2 = t.Length - 1;
                for (int i = 1; i <= Num2; i++)
                {
                    if (i == 7)
                        Free = Free + "-";
                    // Flag starts false and flips on each digit read, which makes the two rules
                    // alternate.
                    if (Flag)
                    {
                        Flag = false;
                        Free += Strings.Chr((int)Math.Round(65d + Conversion.Val(t.Substring(i, 1))));
                    }
                    else
                    {
                        Flag = true;
                        Free += Strings.Chr((int)Math.Round(Num1 - Conversion.Val(t.Substring(i, 1))));
                    }
                }
            }
            else
            {
                // Letter branch: each character code is mapped the opposite way, 90 minus code and
                // then code minus 65 alternately, and each number is appended as decimal text. The
                // seventh character is skipped before Flag flips, so it leaves the alternation
                // unchanged. Example: "XDVFTH-R" gives 2, 3, 4, 5, 6, 7, skips '-', then 8, so
                // Free is "2345678". A lowercase 'a' at an odd step gives "-7", so the digit count
                // per character is not fixed.
                Lt = Strings.Len(t);
                for (int i = 1; i <= Lt; i++)
                {
                    Zeichen = Strings.Mid(t, i, 1);
                    AAsc = Strings.Asc(Zeichen);
                    if (i == 7)
                        continue;
                    if (Flag)
                    {
                        Flag = false;
                        Free = Free + Strings.Format(AAsc - 65, "");
                    }
                    else
                    {
                        Flag = true;
                        Free = Free + Strings.Format(Num1 - AAsc, "");
                    }
                }

                // Text longer than five characters loses its first and last character, so
                // "2345678" becomes "34567"; five characters or fewer give "".
                if (Strings.Len(Free) > 5)
                    Free = Strings.Mid(Free, 2, Strings.Len(Free) - 2);
                else
                {
                    Free = "";
                }
            }

            return Free;
        }
    }
}
