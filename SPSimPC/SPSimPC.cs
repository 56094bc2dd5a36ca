using System;

namespace SPSimPC_Bsp
{
    /// <summary>
    /// Beschreibung: Klasse mit statischen Methoden, welche zum Zugriff auf die SPS DLL verwendet wird
    /// </summary>
    public class SPS
    {
        // Lesen eines Wertes aus der SPS
        /// <summary>
        /// Liest einen Wert aus der SPS.
        /// </summary>
        /// <param name="Typ">Gibt den zu lesenden Datenbereich an (I Input,O Output,M Marker,A Analog,C Counter,T Timer)</param>
        /// <param name="nr">Bit-Adresse, zu lesen (Byte: Byte *8 + Bit; Wort: Byte *16; )</param>
        /// <param name="DBNr">DB-Wert bei DBs</param>
        /// <param name="size">Groesse des zu lesenden Wertes(1 = ein Byte, 2 = zwei Byte etc.)</param>
        /// <param name="val">einzulesender Wert</param>
        public static void ReadVal(Int32 Typ, Int32 nr, Int32 DBNr, Int32 size, ref Int32 val)
        {
            // PLC64 reports failure by returning 0, so any nonzero result counts as success; val
            // only holds the read value when no exception is thrown.
            Int32 r = PLC64.ReadVal(Typ, nr, DBNr, size, ref val);
            if (r == 0)
            {
                // The exception carries no message or native error code, so callers can only tell
                // that the call failed, not why.
                throw new SPSException();
            }
        }

        // Schreiben eines Wertes in die SPS
        /// <summary>
        ///   Schreibt einen Wert in die SPS.
        /// </summary>
        /// <param name="Typ">Gibt den Datenbereich an in welche Geschrieben wird (I Input,O Output,M Marker,A Analog,C Counter,T Timer)</param>
        /// <param name="nr">Bit-Adresse des Schriebevorganges (Byte: Byte *8 + Bit; Wort: Byte *16; )</param>        
        /// <param name="DBNr">DB-Wert bei DBs</param>
        /// <param name="size">Groesse des zu lesenden Wertes(1 = ein Byte, 2 = zwei Byte etc.)</param>
        /// <param name="val">Wert der zu Schreiben ist</param>
        public static void WriteVal(Int32 Typ, Int32 nr, Int32 DBNr, Int32 size, Int32 val)
        {
            Int32 r = PLC64.WriteVal(Typ, nr, DBNr, size, val);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Lesen mehrerer Werte aus der SPS
        /// <summary>
        /// Liest die angegebene Anzahl von Werten ab angegebener Addresse aus der SPS.
        /// </summary>
        /// <param name="Typ">Gibt den zu lesenden Datenbereich an (I Input,O Output,M Marker,A Analog,C Counter,T Timer)</param>
        /// <param name="nr">Bit-Addresse, ab der gelesen werden soll (Byte: Byte *8 + Bit; Wort: Byte *16; )</param>
        /// <param name="DBNr">DB-Wert bei DBs</param>
        /// <param name="size">Anzahl der zu lesenden Werte(1 = ein Wert, 2 = zwei Werte etc.)</param>
        /// <param name="vals">Array aus dem gelesen wird</param>
        public static void ReadVals(Int32 Typ, Int32 nr, Int32 DBNr, Int32 size, byte[] vals)
        {
            // vals must already be allocated by the caller and large enough for the requested
            // block; this wrapper does no length check before passing it on.
            Int32 r = PLC64.ReadVals(Typ, nr, DBNr, size, vals);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Schreiben mehrerer Werte in die SPS
        /// <summary>
        /// Schreibt ab der angegebenen Adresse die nachfolgenden Werte in die SPS.
        /// </summary>
        /// <param name="Typ">Gibt den zu schreibenden Datenbereich an (I Input,O Output,M Marker,A Analog,C Counter,T Timer)</param>
        /// <param name="nr">Bit-Addresse, ab der geschrieben werden soll (Byte: Byte *8 + Bit; Wort: Byte *16; )</param>        
        /// <param name="DBNr">DB-Wert bei DBs</param>
        /// <param name="size">Anzahl der zu schreibenden Werte(1 = ein Wert, 2 = zwei Werte etc.)</param>
        /// <param name="vals">Array in das geschriebene Werte gelesen werden sollen</param>
        public static void WriteVals(Int32 Typ, Int32 nr, Int32 DBNr, Int32 size, byte[] vals)
        {
            Int32 r = PLC64.WriteVals(Typ, nr, DBNr, size, vals);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Lesen eines ganzen DBs aus der SPS
        /// <summary>
        /// Lesen eines einzelnen Datenbausteins.
        /// ACHTUNG!!! Synchrones Lesen  deaktiviert den SPS-Step7-Client.
        /// </summary>
        /// <param name="nr">Nummer des DB zum lesen</param>
        /// <param name="Baustein">Format des zu lesenden DB</param>
        /// <param name="Anzahl">Anzahl der gelesenen Bytes</param>
        /// <param name="Synchron">Synchrones oder Asynchrones lesen</param>
        public static void ReadDB(Int32 nr, Int16[] Baustein, ref Int32 Anzahl, Int32 Synchron)
        {
            // Anzahl is passed by reference so the library can report the number of bytes actually
            // transferred; read it after the call rather than relying on the value passed in.
            Int32 r = PLC64.ReadDB(nr, Baustein, ref Anzahl, Synchron);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Schreiben eines ganzen DBs in die SPS
        /// <summary>
        /// Schreiben eines einzelnen Datenbausteins.
        /// ACHTUNG!!! Synchrones Schreiben deaktiviert den SPS-Step7-Client.
        /// </summary>
        /// <param name="nr">Nummer des DB zum schreiben</param>
        /// <param name="Baustein">Format des zu schreibenden DB</param>
        /// <param name="Anzahl">Anzahl der geschriebenen Bytes</param>
        /// <param name="Synchron">Synchrones oder Asynchrones schreiben</param>
        public static void WriteDB(Int32 nr, Int16[] Baustein, ref Int32 Anzahl, Int32 Synchron)
        {
            // Same rules as ReadDB: a return of 0 means failure, Anzahl comes back updated, and
            // synchronous mode disables the Step7 client.
            Int32 r = PLC64.WriteDB(nr, Baustein, ref Anzahl, Synchron);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Lesen eines ganzen DBs aus der SPS
        /// <summary>
        /// Lesen des DB für die von Siemens vorgegebenen Standart OPs
        /// </summary>
        /// <param name="nr">Nummer des zu lesenden DB</param>
        /// <param name="Baustein">Format des zu lesenden DB</param>
        /// <param name="Anzahl">Anzahl der gelesenen Bytes</param>
        public static void ReadDB_S7(Int32 nr, byte[] Baustein, ref Int32 Anzahl)
        {
            // This variant takes a byte buffer instead of Int16 words, so Anzahl here counts bytes
            // in the layout used for the standard operator panels.
            Int32 r = PLC64.ReadDB_S7(nr, Baustein, ref Anzahl);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Schreiben eines ganzen DBs ind die SPS
        /// <summary>
        /// Schreiben des DB für die von Siemens vorgegebenen Standart OPs
        /// </summary>
        /// <param name="nr">Nummer des zu schreibenden DB</param>
        /// <param name="Baustein">Format des zu schreibenden DB</param>
        /// <param name="Anzahl">Anzahl der geschriebenen Bytes</param>
        public static void WriteDB_S7(Int32 nr, byte[] Baustein, ref Int32 Anzahl)
        {
            Int32 r = PLC64.WriteDB_S7(nr, Baustein, ref Anzahl);
            if (r == 0)
            {
                throw new SPSException();
            }
        }

        // Umwandlung der Nibbles eines S7 Longint 
        /// <summary>
        /// Umwandeln vom STEP7 in das C# Datenformat des Nibbles und umgekehrt.
        /// </summary>
        /// <param name="val">Wert der umzuwandeln ist.</param>
        public static Int32 ChangeLongLOHI(Int32 val)
        {
            // Converting twice gives back the original value, since the same call serves both
            // directions; apply it exactly once per transfer direction.
            return PLC64.ChangeLongLOHI(val);
        }

        // Umwandlung der Nibbles eines S7 Longword 
        /// <summary>
        /// Umwandeln vom STEP7 Programm in das C# Datenformat des Nibbles und umgekehrt.
        /// </summary>
        /// <param name="val">Wert der umzuwandeln ist.</param>
        public static Int16 ChangeShortLOHI(Int16 val)
        {
            // Same round-trip rule as ChangeLongLOHI, applied to a 16-bit value; a value converted
            // twice comes back unchanged.
            return PLC64.ChangeShortLOHI(val);
        }

        //  Umwandlung ieee-float nach MC5-float
        /// <summary>
        /// Umwandlung eines „ieee“ Gleitkommazahl in einem „MC5“ Gleitkommazahl.
        /// </summary>
        /// <param name="ieeeval">ieee-Gleitkommazahl</param>
        public static Int32 IEEEtoMC5(float ieeeval)
        {
            // The result is returned as Int32 so it can be written with WriteVal as a raw
            // four-byte value.
            return PLC64.IEEEtoMC5(ieeeval);
        }

        //  Umwandlung MC5-float nach ieee-float
        /// <summary>
        /// Umwandlung einer „MC5“ Gleitkommazahl in eine „ieee“ Gleitkommazahl.
        /// </summary>
        /// <param name="MC5val">STEP 7 MC5 Format Gleitkommazahl</param>
        public static float MC5toIEEE(Int32 MC5val)
        {
            // Expects the raw four-byte MC5 value as read through ReadVal; passing an already
            // converted IEEE value gives a wrong number.
            return PLC64.MC5toIEEE(MC5val);
        }

        /// <summary>
        /// Funktion zum Erkennen ob eine 32 bit (=1) oder eine 64 bit(=2) DLL genutzt wird.(nur 64-bit Version)
        /// </summary>
        public static Int32 DLLtyp()
        {
            // A return of 1 means a 32-bit library and 2 means a 64-bit library.
            return PLC64.DLLtyp();
        }
    }

    /// <summary>
    /// Von Exception abgeleite Klasse, um im Fehlerfall eine eigene Exception werfen zu koennen.
    /// </summary>
    public class SPSException : Exception
    {
        /// <summary>
        /// The parameterless constructor is the one the wrapper methods use on a failed library
        /// call.
        /// </summary>
        public SPSException()
        {
        }

        /// <summary>
        /// Allows callers to attach their own context when rethrowing a failed controller access.
        /// </summary>
        public SPSException(String message)
            : base(message)
        {
        }
    }
}
