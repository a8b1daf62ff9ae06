Option Strict Off
Option Explicit On
Imports SPC_Software.Modul_Definitionen
Imports SPC_Software.Module_Merkmal

Partial Public Class FormMessen
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Texts come from the language module by number (800–848) through late binding, so each number
	''' must exist in every language file.
	''' </summary>
	Private Sub Spracheanpassen()
		Dim loadtext As Object
		loadtext = Modul_Sprache.lngDLL
		Me.Text = loadtext.loadtext(800)
		CmdStart.Text = loadtext.loadtext(801)
		CmdNMinusEins.Text = loadtext.loadtext(802) 
		CmdAktSTPdelete.Text = loadtext.loadtext(803)
		CmdNeueSTP.Text = loadtext.loadtext(804)
		' The cancel button reuses the window title text (800) followed by text 812.
		CmdEnd.Text = loadtext.loadtext(800) & " " & loadtext.loadtext(812) 'Abbrechen
		GroupBoxMessen.Text = loadtext.loadtext(800) 'Messen
		CmdEWAnzeige.Text = loadtext.loadtext(805) 'Einzelwertanzeige
		CmdRKAnzeige.Text = loadtext.loadtext(806) 'Regelkarten
		CmdHisAnzeige.Text = loadtext.loadtext(807) 'Historienanzeige
		CmdGesStatistik.Text = loadtext.loadtext(808) 'Gesamtstatistik
		CmdSaeuleAnzeige.Text = loadtext.loadtext(809) 'Balkenanzeige
		CmdTB.Text = loadtext.loadtext(810)  'Toleranzbandanzeige
		CmdMultiAnzeige.Text = loadtext.loadtext(811) 'Übersicht aller Merkmale auf einmal anzeigen
		Text1 = loadtext.loadtext(820)
		Text2 = loadtext.loadtext(821)
		Text3 = loadtext.loadtext(822)
		Text4 = loadtext.loadtext(823)
		Text5 = loadtext.loadtext(824)
		Text6 = loadtext.loadtext(825)
		Text7 = loadtext.loadtext(826)
		Text8 = loadtext.loadtext(827)
		Text9 = loadtext.loadtext(828)
		Text10 = loadtext.loadtext(829)
		Text11 = loadtext.loadtext(830)
		Text12 = loadtext.loadtext(831)
		Text13 = loadtext.loadtext(832)
		Text14 = loadtext.loadtext(833)
		Text15 = loadtext.loadtext(834)
		Text16 = loadtext.loadtext(835)
		Text17 = loadtext.loadtext(836)
		Text51 = loadtext.loadtext(840)
		Text52 = loadtext.loadtext(841)
		Text53 = loadtext.loadtext(842)
		Text54 = loadtext.loadtext(843)
		Text55 = loadtext.loadtext(844)
		Text56 = loadtext.loadtext(845)
		Text57 = loadtext.loadtext(846)
		Text58 = loadtext.loadtext(847)
		Text59 = loadtext.loadtext(848)
		loadtext = Nothing
	End Sub
	
	
	''' <summary>
	''' Aktualisierung der Anzeige bei einer Änderung der Einstellung
	''' </summary>
	Private Sub AktuMultianzeige()
		'Trennt die Anzeige auf oder zusammen
		If Not Mulitanzeige Then
			' The single chart starts at the same point (7, 276) as the top-left small chart, so
			' both layouts fill the same area.
			PBoxBig.Size = New Drawing.Size(600, 300)
			PBoxBig.Location = New Drawing.Point(7, 276)
			
			PBoxBig.Visible = True
			PBox1.Visible = False
			PBox2.Visible = False
			PBox3.Visible = False
			PBox4.Visible = False
			PBox5.Visible = False
			PBox6.Visible = False
		Else
			PBoxBig.Visible = False
			' Six 270x146 charts in a 3x2 grid with 7 px gaps: columns at x = 7, 284, 561 (step
			' 277) and rows at y = 276, 429 (step 153).
			PBox1.Size = New Drawing.Size(270, 146)
			PBox1.Location = New Drawing.Point(7, 276)
			
			PBox1.Visible = True
			PBox2.Size = New Drawing.Size(270, 146)
			PBox2.Location = New Drawing.Point(284, 276)
			
			PBox2.Visible = True
			PBox3.Size = New Drawing.Size(270, 146)
			PBox3.Location = New Drawing.Point(561, 276)
			
			PBox3.Visible = True
			PBox4.Size = New Drawing.Size(270, 146)
			PBox4.Location = New Drawing.Point(7, 429)
			
			PBox4.Visible = True
			PBox5.Size = New Drawing.Size(270, 146)
			PBox5.Location = New Drawing.Point(284, 429)
			
			PBox5.Visible = True
			PBox6.Size = New Drawing.Size(270, 146)
			PBox6.Location = New Drawing.Point(561, 429)
			
			PBox6.Visible = True
		End If
	End Sub

	''' <summary>
	''' Aktualisieren der Anzeige der Picturboxen bei Änderung
	''' der Anzeige um ein Neuzeichnen zu gewährleisten
	''' </summary>
	Private Sub AktuPBox()
		
		'BackColor aller Buttons zurücksetzen
		
		CmdEWAnzeige.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdRKAnzeige.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdHisAnzeige.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdGesStatistik.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdSaeuleAnzeige.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdTB.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdMultiAnzeige.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdStart.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdNMinusEins.BackColor = System.Windows.Forms.Control.DefaultBackColor
		
		' This button is reset to white rather than to the default colour.
		CmdGarant.BackColor = System.Drawing.Color.White
		CmdAktSTPdelete.BackColor = System.Windows.Forms.Control.DefaultBackColor
		CmdNeueSTP.BackColor = System.Windows.Forms.Control.DefaultBackColor
		
		CmdEnd.BackColor = System.Windows.Forms.Control.DefaultBackColor
		'wenn Anzeige aufgetrennt nur große Bildbox aktualisieren
		'neu anzeigen
		If Not Mulitanzeige Then
			' Refresh forces a repaint, so the chart is redrawn for the newly chosen display.
			PBoxBig.Refresh()
			
			'der jeweilige Button auf grau
			If AnzeigeAuswahl = 1 Then 'EW-Anzeige
				CmdEWAnzeige.BackColor = Drawing.Color.WhiteSmoke
			End If
			If AnzeigeAuswahl = 5 Then '5= RK 
				CmdRKAnzeige.BackColor = Drawing.Color.WhiteSmoke
			End If
            If AnzeigeAuswahl = 4 Then  'Historienverlauf
                CmdHisAnzeige.BackColor = Drawing.Color.WhiteSmoke
            End If
            If AnzeigeAuswahl = 6 Then  'Gesamtstatistik
                CmdGesStatistik.BackColor = Drawing.Color.WhiteSmoke
            End If
			If AnzeigeAuswahl = 2 Then  '2=Balken
				CmdSaeuleAnzeige.BackColor = Drawing.Color.WhiteSmoke
			End If
			If AnzeigeAuswahl = 3 Then '3=Toleranzbänder
				CmdTB.BackColor = Drawing.Color.WhiteSmoke
			End If
		Else 'Anzeige Multianzeige
			'Alles auf neu zeichnen
			PBox1.Refresh()
			PBox2.Refresh()
			PBox3.Refresh()
			PBox4.Refresh()
			PBox5.Refresh()
			PBox6.Refresh()
			CmdMultiAnzeige.BackColor = Drawing.Color.WhiteSmoke
		End If
		
		' Focus goes back to the grid so keyboard entry, such as F3, keeps working.
		DataGridViewMW.Select()
	End Sub
	
	''' <summary>
	''' AktualisereInfotext Aktuelle Daten
	''' </summary>
	Private Sub AktuTxtInfoAktDaten()
		
		If Mulitanzeige Then
			TxtInfoAktDaten.Visible = False
		Else
			' Codes 2 and 3 are not listed, so the info box keeps whatever visibility it had
			' before.
			Select Case AnzeigeAuswahl
				Case 1 'EW-Anzeige
					TxtInfoAktDaten.Visible = False
				Case 5 '5= RK 
					TxtInfoAktDaten.Visible = True
					' Column 1 of the last row holds the feature number that selects the data to
					' show.
					TxtInfoAktDaten.Text = AnzeigeRKDaten(RK(DataGridViewMW.Rows(LastRowMerk).Cells(1).Value).AktSTPNr, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)
				Case 4 'Historienverlauf
					TxtInfoAktDaten.Visible = True
					TxtInfoAktDaten.Text = AnzeigeHisDaten(1, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value)
				Case 6 'Gesamtstatistik
					TxtInfoAktDaten.Visible = True
					TxtInfoAktDaten.Text = AnzeigeGesStatDaten(1, DataGridViewMW.Rows(LastRowMerk).Cells(1).Value, GesStatStatus)
			End Select
		End If
	End Sub
	
	''' <summary>
	''' keydown F3 für StartMessen
	''' </summary>
	Private Sub F3StartMessen()
		' Mono starts editing on a click into the selected cell; the edit ends before the reading,
		' so that its empty text is not written back over the value.
		DataGridViewMW.EndEdit()
		DataGridViewMW.Select()
		
		Dim WertFloat As Single
		' The demo descriptor is matched without regard to case.
		If LCase(Discriptorname) = "demomode.dcp" Then
			If MesswerteHolen(WertFloat) Then
				MesswertInCell(WertFloat)
			End If
		Else
			' Attributive features need no device reading, so 0 is entered directly.
			If CInt(MIni(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value, 2)) = 2 Then 'attributiv
				MesswertInCell(0)
			Else
				Messwertanfordern(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)
			End If
		End If
		
	End Sub
	
	''' <summary>
	''' prüft ob alle Messungen im DataGridView eingetragen sind
	''' </summary>
	''' <returns>true/false</returns>
	Private Function MessungKomplett() As Boolean
		
		Dim i As Integer
		' The grid must have at least features x sample groups rows, and a tag of 0 marks a row as
		' not yet measured. If that product is 0, the result is True.
		For i = 0 To AllgAnzMerk * AllgAnzSTP - 1
			If DataGridViewMW.Rows(i).Cells(8).Tag = 0 Then
				MessungKomplett = False
				Exit Function
			End If
		Next
		MessungKomplett = True
		
	End Function
	
	''' <summary>
	''' Auswerten ob in der Messreihe schon ein Merkmal
	''' ausserhalb der eingegebenen Toleranzgrenze ist
	''' </summary>
	''' <returns>boolean</returns>
	Private Function STPNIO() As Boolean
		
		'Schleife über alle MW-Zeilen
		Dim i As Integer
		For i = 0 To AllgAnzMerk * AllgAnzSTP - 1
			'wen schon ein MW aufgenommen ist
			If (DataGridViewMW.Rows(i).Cells(8).Tag = 1) Or (DataGridViewMW.Rows(i).Cells(8).Tag = 301) Then
				STPNIO = False
			Else
				STPNIO = True
				Exit For
			End If
		Next
		
	End Function
	
	''' <summary>
	''' sucht nach einem nicht gemessenem Merkmal
	''' </summary>
	''' <returns>int als Zeilennr. </returns>
	Private Function SucheNichtgemessenesMerkmal() As Integer
		
		Dim i As Integer
		For i = 0 To AllgAnzMerk * AllgAnzSTP - 1
			If DataGridViewMW.Rows(i).Cells(8).Tag = 0 Then
				SucheNichtgemessenesMerkmal = i
				Exit Function
			End If
		Next
		' 0 is also returned when every row is measured, the same as when row 0 is the first
		' unmeasured one.
		SucheNichtgemessenesMerkmal = 0
	End Function
	
	''' <summary>
	''' holt neuen Messwert (Demomode)
	''' </summary>
	''' <returns>Value</returns>
	Function MesswerteHolen(ByRef Wert As Single) As Boolean
		MesswerteHolen = False
		Dim rndValue As Single
		
        If LCase(Discriptorname) = "demomode.dcp" Then

            ' Rnd is in [0, 1), so the value lies in [-0.05, 0.05); for example, 0.7 gives 0.02.
            rndValue = (Rnd() - 0.5) * 0.1

            Wert = rndValue
        End If
		
		' The result is always True. Outside demo mode, Wert is left unchanged.
		MesswerteHolen = True
	End Function
	
	''' <summary>
	''' führt D2300-Daten in Struktur ein.
	''' Funktionsweise: alle Merkmale welche ausserhalb des
	''' Sensor-Usb-Moduls gemessen und dort gespeichert worden
	''' sind im objekt der Geraet geladen und müssen jetzt
	''' in die Liste eingepflegt werden
	''' </summary>
	Public Sub AlteMessungenEinpflegen()
		Dim i As Integer
		Dim j As Integer
		For i = 0 To (AllgAnzMerk * AllgAnzSTP - 1)
			If TempEinzelwerte(i).Tag <> 0 Then
				LastAuftrag = TempEinzelwerte(i).Auftrag
				LastPruefername = TempEinzelwerte(i).Pruefername
				If TempEinzelwerte(i).attributiv = True Then
					' Attributive rows get only their tag; no value is written to column 6.
					DataGridViewMW.Rows(i).Cells(8).Tag = TempEinzelwerte(i).Tag
				Else
					DataGridViewMW.Rows(i).Cells(8).Tag = TempEinzelwerte(i).Tag
					'Wert selber setzen..
					DataGridViewMW.Rows(i).Cells(6).Value = Format((TempEinzelwerte(i).IstWert), FStr)
				End If
				' j ends one past the last stored reading, or stays 0 if there is none, and it
				' sets the row to continue from.
				j = i + 1
				ErweitereEinzelwerte(CInt(DataGridViewMW.Rows(i).Cells(1).Value), CLng(DataGridViewMW.Rows(i).Cells(0).Value), TempEinzelwerte(i).attributiv, TempEinzelwerte(i).IstWert, TempEinzelwerte(i).AttributOK, CStr(TempEinzelwerte(i).Tag))
				'Nur bei Variablen
				If TempEinzelwerte(i).attributiv = False Then
					' Statistics take the value relative to column 3; for example, 10.02 against
					' 10.00 gives 0.02.
					Statistikberechnen(CInt(DataGridViewMW.Rows(i).Cells(1).Value), TempEinzelwerte(i).attributiv, CSng(TempEinzelwerte(i).IstWert - DataGridViewMW.Rows(i).Cells(3).Value), CStr(TempEinzelwerte(i).Tag))
				End If
			End If
			' This runs for every row, including rows with no stored reading.
			CellTagAuswerten(i)
		Next
		' When the last row holds a stored reading, the first unmeasured row is taken, as after
		' measuring the last row.
		If j >= DataGridViewMW.RowCount Then j = SucheNichtgemessenesMerkmal()
		
		If j < DataGridViewMW.RowCount Then
			LblBedienertext.Text = MIni(DataGridViewMW.Rows(j).Cells(1).Value, 23)
			
			If Mulitanzeige Then
				Try
					' If the feature image cannot be loaded, the chart shows no image instead of
					' failing.
					PBox6.Image = Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(j).Cells(1).Value)), 27))
				Catch ex As Exception
					PBox6.Image = Nothing
				End Try
			Else
				If (Val(MIni(DataGridViewMW.Rows(j).Cells(1).Value, 21)) = 1) And 3 Then
					Try
						PBoxBig.Image = Image.FromFile(MIni(CInt(CSng(DataGridViewMW.Rows(j).Cells(1).Value)), 27))
					Catch ex As Exception
						PBoxBig.Image = Nothing
					End Try
				End If
			End If
			
			'Die erste Zelle des aktuellen Merkmals aktualisieren
			DataGridViewMW.Rows(j).Cells(6).Selected = True
			
		End If
		
		AktRowMerk = j
        InitialisiereKanal(DataGridViewMW.Rows(AktRowMerk).Cells(1).Value)
		
		DataGridViewMW.Select()
	End Sub
	
End Class
