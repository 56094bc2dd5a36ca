' Provides a Windows Forms panel that reads and writes values through the PLC64 calls in three
' ways: a single value chosen by area and width, a run of bytes shown in List1, and a whole block
' shown in List2. Multi-byte reads go through the shared vals buffer and block reads through
' Baustein. Both lists are filled as text rows, edited by double-click through one shared dialog,
' and parsed back to bytes when written. Any PLC64 call that returns 0 is reported with the same
' German error box. The CheckedChanged handlers enable or disable inputs to match the chosen area
' and width.
Imports System.BitConverter

Namespace SPSimPC_Bsp
Friend Class SPSimPC_Bsp
    Inherits System.Windows.Forms.Form

    Dim valslong(1000) As Integer 'Array für Computer Speicher
    ''' <summary>
    ''' Shared by ReadMulti and WriteMulti. Declared with upper bound 2000, so it holds 2001 bytes
    ''' (indexes 0 to 2000), and ReadMulti compares the requested count against that Length.
    ''' </summary>
    Dim vals(2000) As Byte 'Array für Multitest
    ''' <summary>
    ''' Shared by ReadDBST and WriteDBST. WriteDBST overwrites only the first List2.Items.Count
    ''' bytes before writing, and passes only that count.
    ''' </summary>
    Dim Baustein(65535) As Byte
	Dim Index As Short
	Dim oldval As Integer
	Dim NewVal As Integer
	''' <summary>
	''' One dialog instance serves both lists, so Idx, Value and HexWert must be set again before
	''' every ShowDialog.
	''' </summary>
	Private myChangevaldlg As New Changevaldlg
	
	Private Sub SPSimPC_Bsp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' Setting Checked raises the matching CheckedChanged handler when the state changes, and
        ' those handlers set the starting Enabled state of the inputs.
        MultiM.Checked = True   'Button "Merker (Byte)" auswählen
        TypSingM.Checked = True   'Button "Merker" auswählen
        Byteweise.Checked = True   'Button "Byteweise" auswählen

    End Sub

	''' <summary>
	''' Edits one List1 row in place. CheckHex2 tells the dialog whether the row text is hex, and
	''' the same checkbox later decides how WriteMulti parses the rows.
	''' </summary>
	Private Sub List1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List1.DoubleClick
		If List1.Items.Count > 0 AndAlso List1.SelectedIndex >= 0 Then
			Index = List1.SelectedIndex
			myChangevaldlg.Idx = Index
			myChangevaldlg.Value = List1.Items.Item(Index)
			myChangevaldlg.HexWert = CheckHex2.Checked
			myChangevaldlg.ShowDialog()
			
			' Whatever Value holds when the dialog closes replaces the row, whatever the dialog
			' result. The row stays text and is parsed again only when written.
			List1.Items.Item(Index) = (myChangevaldlg.Value)
		End If
	End Sub

    ''' <summary>
    ''' Same as the List1 editor, but for the block list. checkHex3 also drives WriteDBST parsing,
    ''' so toggling it between read and write makes decimal "10" be parsed as hex 16.
    ''' </summary>
    Private Sub List2_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles List2.DoubleClick
        If List2.Items.Count > 0 AndAlso List2.SelectedIndex >= 0 Then
            Index = List2.SelectedIndex
            myChangevaldlg.Idx = Index
            myChangevaldlg.Value = List2.Items.Item(Index)
            myChangevaldlg.HexWert = checkHex3.Checked
            myChangevaldlg.ShowDialog()

            List2.Items.Item(Index) = (myChangevaldlg.Value)
        End If
    End Sub

	Private Sub ReadDBST_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadDBST.Click
		
		Dim hex As Boolean
		Dim j As Integer
        Dim StandDB As Integer = 0
		Dim anzzu As Integer
        Dim anz As Integer = 0
		hex = checkHex3.Checked
		j = 0
		' Val takes the leading number of the text, so empty or non-numeric text gives block
		' number 0.
		StandDB = Val(DBNr.Text)
		' Requests up to 65535 bytes; Baustein holds 65536, so the whole request fits. The library
		' sets anzzu to the bytes it read; after a failed read the list stays empty.
		anzzu = 65535
		
		anz = PLC64.ReadDB_S7(StandDB, Baustein, anzzu)
		List2.Items.Clear()
		
		' A zero result skips the loop entirely, so the list stays empty and the error box
		' follows.
		Do While (anz <> 0 AndAlso j < anzzu)
			Dim value As String
			
			If (hex) Then
                value = Baustein(j).ToString("X2")
            Else
                value = Baustein(j).ToString
            End If
			'Wert in Liste eintragen
            List2.Items.Insert(j, value) 'Wert in Listeneinfügen
            j = j + 1
		Loop 
		
		If anz = 0 Then
			MsgBox("Es trat ein Fehler bei der gewählten Aktion auf. Prüfen Sie, ob die Kombination sinnvoll war.")
		End If 
	End Sub
	
	
	Private Sub ReadMulti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadMulti.Click
        Dim StandDB As Integer
        Dim hex As Boolean
        Dim j As Short
        Dim typ As Integer
        Dim adresse As Integer
        Dim anz As Integer = 0

        Dim anzza As Integer
        j = 0
        adresse = Val(AdresseMulti.Text)
        StandDB = Val(DBNrMulti.Text) 'StandDB- Nummer
        anzza = Val(AnzahlMulti.Text)

        hex = CheckHex2.Checked ' Hexadezimaler Wert?

        ' The radio buttons are tested one after another and the last checked one wins. If none is
        ' checked, typ stays 0, the read below is skipped, anz stays 0 and the error box appears.
        If (MultiE.Checked) Then
            typ = 69 'E
        End If

        If (MultiA.Checked) Then
            typ = 65 'A
        End If
        If (MultiM.Checked) Then
            typ = 77 'M	
        End If
        If (MultiB.Checked) Then
            typ = 66 'DB	
        End If

        List1.Items.Clear()


        ' A count beyond vals (2001 bytes) is not read and brings up the error box, and a failed
        ' read leaves the list empty.
        If (typ = 69 Or typ = 65 Or typ = 77 Or typ = 66) And anzza <= vals.Length Then
            anz = PLC64.ReadVals(typ, adresse, StandDB, anzza, vals)

            ' j only counts the bytes that were requested. Each byte becomes one row, written as
            ' two hex digits or as decimal 0 to 255.
            Do While (anz <> 0 AndAlso j < anzza)
                Dim Value As String
                If (hex) Then
                    Value = vals(j).ToString("X2")
                Else
                    Value = vals(j).ToString
                End If
                List1.Items.Insert(j, Value) 'Wert soll in das List1 angefügt werden
                j = j + 1

            Loop
        End If

        If anz = 0 Then
            MsgBox("Es trat ein Fehler bei der gewählten Aktion auf. Prüfen Sie, ob die Kombination sinnvoll war.")
        End If
    End Sub

	Private Sub ReadSing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ReadSing.Click
		Dim adresse As Integer
		Dim typ As Integer
        Dim anz As Integer
        Dim bits As Byte()
        Dim StandDB As Integer
		Dim bit As Integer
		Dim hex As Boolean
		Dim val As Integer
        Dim Millisekunden As Integer
        Dim Zeit As String
        Dim Zaehlwert As Integer
        Dim Zeitbasis As Integer
        Dim st As Single

        adresse = 0
        StandDB = 0
        bit = 0
        anz = 0
        val = 0
        Millisekunden = 0
        Zaehlwert = 0
        Zeitbasis = 0

        hex = CheckHex.Checked



        ' These typ codes are the same ones WriteSing uses; the timer and counter codes also
        ' switch on the decoding further down.
        If TypSingE.Checked Then
            typ = 69
        End If

        If TypSingA.Checked Then
            typ = 65
        End If

        If TypSingM.Checked Then
            typ = 77
        End If

        If TypSingZ.Checked Then
            typ = 90
        End If
        If TypSingT.Checked Then
            typ = 84
        End If
        If TypSingB.Checked Then
            typ = 66
        End If

        adresse = Conversion.Val(AdresseSing.Text)
        StandDB = Conversion.Val(DBNrSing.Text)

        ' The one bit argument carries either a bit number typed by the user or a width of 8, 16
        ' or 32. Floating point also sends 32 and differs only in how val is shown.
        If Bitweise.Checked Then
            bit = Conversion.Val(Bitnummer.Text)
        End If

        If Byteweise.Checked Then
            bit = 8
        End If
        If Wortweise.Checked Then
            bit = 16
        End If
        If Doppelwort.Checked Then
            bit = 32
        End If

        If Gleitpunkt.Checked Then
            bit = 32
        End If

        ' The lines below take the value that was read from val, and anz is the only result
        ' checked for the error box.
        anz = PLC64.ReadVal(typ, adresse, StandDB, bit, val)


        If Bitweise.Checked Then
            ' Only the lowest bit of val is shown. Hex does not apply here, because choosing
            ' Bitweise disables CheckHex.
            ValueSing.Text = (val And 1).ToString 'Click Option Bitweise; Dann wird val mit bit UND verknüpft und nachstehender Wert ausgegeben
        End If

        If Byteweise.Checked Then
            If (hex) Then
                ValueSing.Text = (val And &HFF).ToString("X2") 'Click Option Byteweise; Dann wird val mit 8 bestimmungen behandelt und nachstehender Wert ausgegeben

            Else
                ValueSing.Text = (val And 255).ToString
            End If
        End If

        If Wortweise.Checked Then
            If (hex) Then
                ValueSing.Text = (val And &HFFFF).ToString("X4") 'Click Option Wortweise; Dann wird val mit 16 Bestimmungen behandelt und nachstehender Wert ausgegeben
            Else
                ValueSing.Text = (val And 65535).ToString
            End If
        End If

        If Doppelwort.Checked Then
            If (hex) Then
                ' X8 shows the raw two's-complement pattern, so -1 is shown as FFFFFFFF.
                ValueSing.Text = val.ToString("X8") 'Click Option Doppelwort; Dann wird val mit 32 Bestimmungen behandelt und nachstehender Wert ausgegeben
            Else
                ValueSing.Text = val.ToString
            End If
        End If


        If Gleitpunkt.Checked Then
            If (hex) Then
                ValueSing.Text = val.ToString("X8") 'Click Option Gleitpunkt; Dann wird val mit 32 Bestimmungen behandelt und nachstehender Wert ausgegeben
            Else
                ' The 32 bits are reinterpreted rather than converted: the pattern 1065353216
                ' (3F800000 hex) is shown as 1. Both calls use the machine byte order, so the
                ' round trip keeps the bits.
                bits = BitConverter.GetBytes(val)
                st = BitConverter.ToSingle(bits, 0)
                ValueSing.Text = st.ToString
            End If
        End If


        ' Runs after the width display and replaces its text. The low 11 bits give the count and
        ' bits 12 to 13 give the time base. For example, val 8292 gives a count of 100 and base 2,
        ' which maps to 1000 ms per unit, so the text reads " 100000 ms".
        If (typ = 84) Then	'T Timer (Type of time)
            Zaehlwert = val And 2047
            Zeitbasis = val And 12288 'C bin (Wert) heißt: 12288
            Zeitbasis = Zeitbasis \ 4096

            'Cases überprüfen welche Zahl in kombi von C(wert)000, aufkommt
            If (Zeitbasis = 0) Then
                Zeitbasis = 10 ' werte werden ergänzt
            End If
            If (Zeitbasis = 1) Then
                Zeitbasis = 100
            End If
            If (Zeitbasis = 2) Then
                Zeitbasis = 1000
            End If
            If (Zeitbasis = 3) Then
                Zeitbasis = 10000
            End If

            Millisekunden = Zaehlwert * Zeitbasis

            ' Str puts a leading space before non-negative numbers, so the text starts with a
            ' blank.
            Zeit = Str(Millisekunden)	'Konvertierung
            Zeit = Zeit & " ms"

            ValueSing.Text = Zeit	'Aufruf bzw Ausgabe des Wertes Zeit
        End If

        ' Counter values show only the low 11 bits in decimal, with no time base, replacing any
        ' width display.
        If (typ = 90) Then 'Z Zähler abruf wie beim Timer
            Zaehlwert = val And 2047
            Zeit = Str(Zaehlwert)
            Zeit = Zeit & " dez"
            ValueSing.Text = Zeit
        End If


        If anz = 0 Then
            MsgBox("Es trat ein Fehler bei der gewählten Aktion auf. Prüfen Sie, ob die Kombination sinnvoll war.")
        End If
    End Sub

	''' <summary>
	''' Sends List2 back as a block. Each row is parsed in the base chosen by checkHex3, and a row
	''' that does not parse throws before anything is written.
	''' </summary>
	Private Sub WriteDBST_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WriteDBST.Click
		
		Dim Anzahl As Integer
        Dim StandDB As Integer
        Dim hex As Boolean
        Dim j As Integer
        Dim ergebnis As Integer

        hex = checkHex3.Checked
        j = 0
		StandDB = Val(DBNr.Text)
		
		Anzahl = List2.Items.Count

        Do While (j < Anzahl)
            If (hex) Then
                ' Only the low byte is kept, so decimal "300" becomes 44 and hex "1FF" becomes
                ' 255.
                Baustein(j) = (Convert.ToInt64(List2.Items.Item(j), 16)) And 255
            Else
                Baustein(j) = Convert.ToInt64(List2.Items.Item(j)) And 255
            End If
            j = j + 1
        Loop 'Wert in den DB eintragen

        ' An empty list sends a count of 0. The result alone decides whether the error box
        ' appears.
        ergebnis = PLC64.WriteDB_S7(StandDB, Baustein, Anzahl)


		If ergebnis = 0 Then
			MsgBox("Es trat ein Fehler bei der gewählten Aktion auf. Prüfen Sie, ob die Kombination sinnvoll war.")
		End If
	End Sub

	''' <summary>
	''' Writes List1 rows starting at the given address. It needs one of the four area buttons
	''' checked, otherwise anz stays 0 and the error box appears.
	''' </summary>
	Private Sub WriteMulti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WriteMulti.Click
        Dim StandDB As Integer
        Dim hex As Boolean
        Dim typ As Integer
        Dim adresse As Integer
        Dim anz2 As Integer
        Dim count As Short
        Dim anz As Integer
        Dim anzz As Integer

        count = 0
        adresse = Val(AdresseMulti.Text)
        StandDB = Val(DBNrMulti.Text) 'StandDB- Nummer
        anzz = List1.Items.Count
        anz2 = Val(AnzahlMulti.Text)


        hex = CheckHex2.Checked ' Hexadezimaler Wert?
        ' Writes no more rows than exist: a count of 10 with 4 rows writes 4 bytes.
        If anz2 > anzz Then
            anz2 = anzz
        End If

        If (MultiE.Checked) Then
            typ = 69 'E
        End If

        If (MultiA.Checked) Then
            typ = 65 'A
        End If
        If (MultiM.Checked) Then
            typ = 77 'M  wählen
        End If
        If (MultiB.Checked) Then
            typ = 66 'DB
        End If

        If typ = 69 Or typ = 65 Or typ = 77 Or typ = 66 Then
            Do While (count < anz2)

                If (hex) Then

                    ' Parsed like the block rows: the text is read as hex or decimal, then masked
                    ' to the low byte.
                    vals(count) = (Convert.ToInt64(List1.Items.Item(count), 16)) And 255

                Else

                    vals(count) = Convert.ToInt64(List1.Items.Item(count)) And 255 ' setzen des Wertes auf 255 damit es nicht größer als 8 bits wird

                End If

                count = count + 1

            Loop

            anz = PLC64.WriteVals(typ, adresse, StandDB, anz2, vals)
        End If

        If anz = 0 Then
            MsgBox("Es trat ein Fehler bei der gewählten Aktion auf. Prüfen Sie, ob die Kombination sinnvoll war.")
        End If
    End Sub

    ''' <summary>
    ''' Builds val from ValueSing in the format chosen by the width buttons. For timers and counters
    ''' it reads the current word first and merges the new field into it, then calls WriteVal once.
    ''' </summary>
    Private Sub WriteSing_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles WriteSing.Click
        Dim adresse As Integer 'nimmt werte an wie 100, 1000, 10
        Dim typ As Integer 'Typ der Eingaben z.b Merker, Eingang, Ausgang
        Dim anz As Integer ' Anzahl der Inhalte also zb DB-Stelle 2 hat mehrere Einträge

        Dim StandDB As Integer
        Dim bit As Integer
        Dim Zeitwort As Integer
        Dim hex As Boolean
        Dim b As Byte()

        Dim val As Integer
        Dim valsingle As Single 'Elementvariable fürSingle (Gekommaten Werte 0 - 9 z.B Standart Gleitpunkt)
        Dim val2 As Integer
        Dim val3 As Integer
        Dim ZeitStufe As Integer

        adresse = 0 'Adresse
        StandDB = 0 'StandDB- Nummer
        bit = 0
        anz = 0
        val = 0
        valsingle = 0
        val2 = 0
        val3 = 0
        ZeitStufe = 0

        hex = CheckHex.Checked 'Hex choice
        ' Hier findet das aussuchen des BuausteinTyps statt

        'Typ festlegen von welchem wir die wert wollen bzw uns an zeigen lassen wollen
        If TypSingE.Checked Then
            typ = 69 'E für Eingang
        End If
        If TypSingA.Checked Then
            typ = 65 'A = Ausgang
        End If
        If TypSingM.Checked Then
            typ = 77 'M = Merker
        End If
        If TypSingZ.Checked Then
            typ = 90 'Z = Zähler
        End If

        If TypSingT.Checked Then
            typ = 84 'T = Timer
        End If
        If TypSingB.Checked Then
            typ = 66 'DB = DB-Stelle
        End If

        adresse = Conversion.Val(AdresseSing.Text) ' Aufrufen vom Adressblock 
        StandDB = Conversion.Val(DBNrSing.Text)

        If Bitweise.Checked Then
            bit = Conversion.Val(Bitnummer.Text) 'Aufrufen der BitInhalte (Bitweise)
        End If

        If Byteweise.Checked Then

            bit = 8 'die 8 nummernplätze werden freigegeben ,weil Byte nur 8 Plätze vorsieht
        End If

        If Wortweise.Checked Then

            bit = 16
        End If

        If Doppelwort.Checked Then

            bit = 32
        End If

        If Gleitpunkt.Checked Then

            bit = 32
        End If

        If Bitweise.Checked Then
            ' Any number is reduced to its lowest bit, so 3 writes 1 and 2 writes 0.
            val = Conversion.Val(ValueSing.Text)
            val = val And (1) 'Zahlengrenze setzen und ausgeben
        End If

        If Byteweise.Checked Then
            If (hex) Then
                ' Hex text is parsed as 32-bit, so "FFFFFFFF" gives -1; the byte and word cases
                ' then mask it down to their width.
                val = Convert.ToInt32(ValueSing.Text, 16)
            Else
                val = Conversion.Val(ValueSing.Text)
            End If
            val = val And 255
        End If

        If Wortweise.Checked Then
            If (hex) Then
                val = Convert.ToInt32(ValueSing.Text, 16)
            Else
                val = Conversion.Val(ValueSing.Text)
            End If
            val = val And 65535
        End If

        If Doppelwort.Checked Then
            If (hex) Then
                val = Convert.ToInt32(ValueSing.Text, 16)
            Else
                val = Conversion.Val(ValueSing.Text)
            End If

        End If


        If Gleitpunkt.Checked Then
            If (hex) Then
                val = Convert.ToInt32(ValueSing.Text, 16)
            Else

                ' The text is turned into a Single through an implicit conversion that follows the
                ' current culture. Its bit pattern is sent as an integer, so 1.0 is sent as
                ' 1065353216.
                valsingle = ValueSing.Text

                b = BitConverter.GetBytes(valsingle)
                val = BitConverter.ToInt32(b, 0)
            End If

        End If

        ' Replaces any val built above. The time in ms is scaled into a 10-bit count with a time
        ' base in bits 12 to 13, the reverse of the decoding in ReadSing.
        If (typ = 84) Then	'T Timer
            val2 = Conversion.Val(ValueSing.Text) ' val2 ist der Wert der den Thimer gesetzt wird
            ' For example, 5000 ms falls in the last branch and gives 500 with level 0. 150000 ms
            ' gives 150 with level 2, so Zeitwort becomes 8192 Or 150 = 8342.
            If (val2 > 999000) Then
                ' "/" yields a Double, which is rounded on assignment to Integer, so 12345 / 100
                ' stores 123.
                val2 = val2 / 10000
                ZeitStufe = 3
            ElseIf (val2 > 99900) Then
                val2 = val2 / 1000
                ZeitStufe = 2
            ElseIf (val2 > 9990) Then
                val2 = val2 / 100
                ZeitStufe = 1
            ElseIf (val2 <= 9990) Then
                val2 = val2 / 10
                ZeitStufe = 0
            End If
            Zeitwort = ZeitStufe * 4096
            Zeitwort = Zeitwort Or (val2 And 1023)
            ' Reads the current word so that the bits kept by the 52224 mask (bits 10, 11, 14 and
            ' 15) survive the write. This read result is replaced by the WriteVal result below.
            anz = PLC64.ReadVal(typ, adresse, StandDB, bit, val3) 'Ruft Funktion "ReadVal" auf
            val3 = val3 And (52224)
            val = val3 Or Zeitwort
        End If

        If (typ = 90) Then	'Z Zähler
            val3 = Conversion.Val(ValueSing.Text)
            ' The new count keeps its low 10 bits, and the mask 64512 keeps the upper six bits (10
            ' to 15) of the current word. For example, 50 over a word of 1024 gives 1074.
            val3 = val3 And (1023)
            anz = PLC64.ReadVal(typ, adresse, StandDB, bit, val2)
            val2 = val2 And (64512)
            val = val2 Or val3
        End If

        ' Only this result is checked, so a failed read in the timer or counter branch raises no
        ' message if the write returns nonzero.
        anz = PLC64.WriteVal(typ, adresse, StandDB, bit, val)


        If anz = 0 Then
            MsgBox("Es trat ein Fehler bei der gewählten Aktion auf. Prüfen Sie, ob die Kombination sinnvoll war.")
        End If
    End Sub

	''' <summary>
	''' A block address needs a DB number, so that field is enabled only here among the single-value
	''' areas. The bit number is enabled again only if bitwise mode is still checked.
	''' </summary>
	Private Sub TypSingB_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles TypSingB.CheckedChanged
		DBNrSing.Enabled = True
		CheckHex.Enabled = True
		Bitweise.Enabled = True
		Byteweise.Enabled = True
		Wortweise.Enabled = True
		Doppelwort.Enabled = True
		Gleitpunkt.Enabled = True
		
		If Bitweise.Checked = True Then
			Bitnummer.Enabled = True
		End If
	End Sub
	
	''' <summary>
	''' Timers and counters use their own fixed formats in ReadSing and WriteSing, so all width, hex
	''' and bit-number inputs are disabled. Their Checked states remain and still set the bit
	''' argument.
	''' </summary>
	Private Sub TypSingT_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles TypSingT.CheckedChanged
		DBNrSing.Enabled = False
		CheckHex.Enabled = False
		Bitweise.Enabled = False
		Byteweise.Enabled = False
		Wortweise.Enabled = False
		Doppelwort.Enabled = False
		Gleitpunkt.Enabled = False
		Bitnummer.Enabled = False
	End Sub
	
	Private Sub TypSingZ_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles TypSingZ.CheckedChanged
		DBNrSing.Enabled = False
		CheckHex.Enabled = False
		Bitweise.Enabled = False
		Byteweise.Enabled = False
		Wortweise.Enabled = False
		Doppelwort.Enabled = False
		Gleitpunkt.Enabled = False
		Bitnummer.Enabled = False
	End Sub
	
	Private Sub TypSingM_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles TypSingM.CheckedChanged
		DBNrSing.Enabled = False
		CheckHex.Enabled = True
		Bitweise.Enabled = True
		Byteweise.Enabled = True
		Wortweise.Enabled = True
		Doppelwort.Enabled = True
		Gleitpunkt.Enabled = True
		
		If Bitweise.Checked = True Then
			Bitnummer.Enabled = True
		End If
	End Sub
	
	Private Sub TypSingA_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles TypSingA.CheckedChanged
		DBNrSing.Enabled = False
		CheckHex.Enabled = True
		Bitweise.Enabled = True
		Byteweise.Enabled = True
		Wortweise.Enabled = True
		Doppelwort.Enabled = True
		Gleitpunkt.Enabled = True
		
		If Bitweise.Checked = True Then
			Bitnummer.Enabled = True
		End If
	End Sub
	
	Private Sub TypSingE_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles TypSingE.CheckedChanged
		DBNrSing.Enabled = False
		CheckHex.Enabled = True
		Bitweise.Enabled = True
		Byteweise.Enabled = True
		Wortweise.Enabled = True
		Doppelwort.Enabled = True
		Gleitpunkt.Enabled = True
		If Bitweise.Checked = True Then
			Bitnummer.Enabled = True
		End If
	End Sub
	
    ''' <summary>
    ''' A single bit has no hex form, so hex is turned off while a bit number is entered.
    ''' </summary>
    Private Sub Bitweise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bitweise.CheckedChanged
        Bitnummer.Enabled = True
        CheckHex.Enabled = False
    End Sub
	
    Private Sub Byteweise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Byteweise.CheckedChanged
        Bitnummer.Enabled = False
        CheckHex.Enabled = True
    End Sub
	
    Private Sub Wortweise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Wortweise.CheckedChanged
        Bitnummer.Enabled = False
        CheckHex.Enabled = True
    End Sub
	
    Private Sub Doppelwort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Doppelwort.CheckedChanged
        Bitnummer.Enabled = False
        CheckHex.Enabled = True
    End Sub
	
	Private Sub Gleitpunkt_CheckedChanged(ByVal sender as system.Object, ByVal e as system.EventArgs) Handles Gleitpunkt.CheckedChanged
		Bitnummer.Enabled = False
		CheckHex.Enabled = True
	End Sub
    ''' <summary>
    ''' Only the block area uses DBNrMulti, so only MultiB enables it.
    ''' </summary>
    Private Sub MultiE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiE.CheckedChanged
        DBNrMulti.Enabled = False
    End Sub
    Private Sub MultiA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiA.CheckedChanged
        DBNrMulti.Enabled = False
    End Sub
    Private Sub MultiM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiM.CheckedChanged
        DBNrMulti.Enabled = False
    End Sub
    Private Sub MultiB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiB.CheckedChanged
        DBNrMulti.Enabled = True
    End Sub

End Class
End Namespace
