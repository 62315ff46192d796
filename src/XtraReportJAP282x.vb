Imports DevExpress.XtraReports.UI

''' <summary>
''' The 2.8.2.x working paper as a report: the header data of the paper at the top, then one line per
''' entry of its 2.8.2.x content (JAP282X), label and value.
''' </summary>
Public Class XtraReportJAP282x
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents TopMargin As New TopMarginBand
    Friend WithEvents Detail As New DetailBand
    Friend WithEvents BottomMargin As New BottomMarginBand

    Public Sub New(ByVal meinArbeitspapier As Arbeitspapier)
        ' Val reads the leading number of AbschlussJahr, so "2023" gives 2023 and a text without a
        ' number gives 0.
        Dim Inhalt As New JAP282X(meinArbeitspapier.ID, CInt(Val(meinArbeitspapier.AbschlussJahr)))

        ' The first line of the top margin shows the paper's reference, its document index and
        ' file name.
        TopMargin.Controls.Add(New XRLabel With {.Name = "TELTANORReferenz", .Text = meinArbeitspapier.Document_Index & " " & meinArbeitspapier.Dateiname, .WidthF = 650})
        Dim x As Single = 0
        ' The header fields sit side by side at y 25, each 130 wide, so the first starts at x 0,
        ' the second at 130 and the third at 260; each label is named after its field key.
        For Each Feld In meinArbeitspapier.Kopfdaten()
            TopMargin.Controls.Add(New XRLabel With {.Name = Feld.Key, .Text = Feld.Value, .LocationFloat = New DevExpress.Utils.PointFloat(x, 25), .WidthF = 130})
            x += 130
        Next

        ' The detail band repeats once for each row of this table, so the order of the Rows.Add
        ' calls is the printed order.
        Dim Tabelle As New DataTable
        Tabelle.Columns.Add("Beschriftung")
        Tabelle.Columns.Add("Wert")
        Tabelle.Rows.Add("Prüffeld", Inhalt.Prüffeld_Name)
        Tabelle.Rows.Add("Relevante qualitative Risiken falscher Darstellungen", Inhalt.Relativ_R_falscher_Darstellungen)
        ' The three assessments are joined with ", " in the order the label gives.
        Tabelle.Rows.Add("Risikobeurteilung ohne Kontrollen (Nachweis, Bewertung, Ausweis)", Inhalt.Risikobeurteilung_Ohne_Kontrollen_Nachschau & ", " & Inhalt.Risikobeurteilung_Ohne_Kontrollen_Bewertung & ", " & Inhalt.Risikobeurteilung_Ohne_Kontrollen_Ausweis)
        Tabelle.Rows.Add("Risikobeurteilung mit Kontrollen (Nachweis, Bewertung, Ausweis)", Inhalt.Risikobeurteilung_Mit_Kontrollen_Nachschau & ", " & Inhalt.Risikobeurteilung_Mit_Kontrollen_Bewertung & ", " & Inhalt.Risikobeurteilung_Mit_Kontrollen_Ausweis)
        Tabelle.Rows.Add("Kontrollrisiko", Inhalt.Kontrollrisiko)
        Tabelle.Rows.Add("Begründung des Kontrollrisikos", Inhalt.BRB_Begruendung_des_Kontrollrisikos)
        Tabelle.Rows.Add("Vollständigkeit", Inhalt.BRB_Vollstaendigkeit)
        Tabelle.Rows.Add("Eintritt", Inhalt.BRB_Eintritt)
        Tabelle.Rows.Add("Periodenabgrenzung", Inhalt.BRB_Periodenabgrenzung)
        Tabelle.Rows.Add("Genauigkeit", Inhalt.BRB_Genauigkeit)
        Tabelle.Rows.Add("Kontenzuordnung", Inhalt.BRB_Kontentzuordnung)
        Tabelle.Rows.Add("Darstellung", Inhalt.BRB_Darstellung)
        Tabelle.Rows.Add("Begründung IT-Risiko", Inhalt.BRB_Begruendung_IT_Risiko)
        ' The Boolean value is printed as Ja or Nein.
        Tabelle.Rows.Add("Auswirkung auf die IT-Prüfung", IIf(Inhalt.BRB_Auswirkung_auf_IT_Pruefung, "Ja", "Nein"))
        Tabelle.Rows.Add("Prüfungshandlungen nicht ausreichend", Inhalt.Risiko_PH_nicht_ausreichend)
        Tabelle.Rows.Add("Begründung", Inhalt.Risiko_PH_nicht_ausreichend_Begruendung)
        Tabelle.Rows.Add("Auswirkung auf Prüffelder", Inhalt.Auswirkung_auf_Prüffelder_Name)
        Tabelle.Rows.Add("Weitere Risiken", Inhalt.Weitere_Risiken)

        Dim Beschriftung As New XRLabel With {.Name = "Beschriftung", .WidthF = 250}
        ' The binding on BeforePrint sets the label's text from the Beschriftung column of the
        ' current row; Wert is bound the same way.
        Beschriftung.ExpressionBindings.Add(New ExpressionBinding("BeforePrint", "Text", "[Beschriftung]"))
        ' Wert starts at 260, 10 after the 250-wide label, and ends at 650, the width of the
        ' reference line.
        Dim Wert As New XRLabel With {.Name = "Wert", .LocationFloat = New DevExpress.Utils.PointFloat(260, 0), .WidthF = 390}
        Wert.ExpressionBindings.Add(New ExpressionBinding("BeforePrint", "Text", "[Wert]"))
        Detail.Controls.AddRange(New XRControl() {Beschriftung, Wert})

        ' The bands are added once all their controls exist; the table then becomes the report's
        ' data source.
        Bands.AddRange(New Band() {TopMargin, Detail, BottomMargin})
        DataSource = Tabelle
    End Sub

End Class
