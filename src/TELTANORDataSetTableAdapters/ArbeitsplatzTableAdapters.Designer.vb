Option Strict Off
Option Explicit On

' The TableAdapters of the workspace, the handbooks and the JAP worksheets (no designer file was kept for them).
Namespace TELTANORDataSetTableAdapters

    ''' <summary>The attachments of the papers, without their data (Ablage reads it by ID).</summary>
    Public Class Arbeitshilfen_AblageTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.Arbeitshilfen_AblageDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID, ID_Arbeitshilfen, Anzeigename, Dateiname FROM Arbeitshilfen_Ablage ORDER BY Anzeigename")
        End Function
    End Class

    ''' <summary>The document tree of one module (Modus) and year.</summary>
    Public Class BaumTableAdapter
        Inherits TELTANORTableAdapter

        Private Const Abfrage As String = "SELECT ID, ID_Index, ID_Parent, SuchIndex, Nummer, Name, Jahr, Icon, Modus, Dokumente, Sortindex, ROOT_Name, " &
            "Nummer + ' ' + Name AS TreeListName, AktualisiertAm, istSTD, istSichtbar FROM Baum WHERE Modus = @Modus AND Jahr = @Jahr"

        Public Overloads Overridable Function FillByModulJahr(ByVal dataTable As TELTANORDataSet.BaumDataTable, ByVal Modus As String, ByVal Jahr As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " ORDER BY Sortindex", "@Modus", Modus, "@Jahr", Jahr)
        End Function

        ''' <summary>Only the folders: their Dokumente is 0.</summary>
        Public Overloads Overridable Function FillByModulJahrNurOrdner(ByVal dataTable As TELTANORDataSet.BaumDataTable, ByVal Modus As String, ByVal Jahr As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " AND Dokumente = '0' ORDER BY Sortindex", "@Modus", Modus, "@Jahr", Jahr)
        End Function
    End Class

    ''' <summary>ucHandbuch binds its table Handbuch_Baum_OHB but fills its tree through its own query.</summary>
    Public Class Handbuch_BaumTableAdapter
        Inherits TELTANORTableAdapter
    End Class

    ''' <summary>The practice's own handbook for one year and module, without the document data.</summary>
    Public Class IND_HandbuchTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.IND_HandbuchDataTable, ByVal Jahr As Integer, ByVal Modul As String) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID, Dateiname, Modul, ausHandbuch, Jahr, Art, Document_Index, Endung, Eingespielt, VersionUp, VersionLo, Name, " &
                "Vorgaenger, [Eingespielt von], [Geändert von], GroupCaptionName, Kommentar FROM IND_Handbuch WHERE Jahr = @Jahr AND Modul = @Modul ORDER BY Document_Index",
                "@Jahr", Jahr, "@Modul", Modul)
        End Function
    End Class

    ''' <summary>The modules a client year has papers in, with the module's display name.</summary>
    Public Class Fachhandbuch_AuswahlTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.Fachhandbuch_AuswahlDataTable, ByVal ID_Mandant As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT DISTINCT Modul, CASE UPPER(Modul) WHEN 'BILMOG_JAP' THEN 'Jahresabschlussprüfung' " &
                "WHEN 'BILMOG_JAE' THEN 'Jahresabschlusserstellung' WHEN 'BILMOG_KAP' THEN 'Konzernabschlussprüfung' WHEN 'OHB' THEN 'Organisationshandbuch' " &
                "WHEN 'MABV' THEN 'Makler und Bauträgerverordnung' ELSE Modul END AS Displayname FROM Arbeitshilfen WHERE ID_Mandant = @ID_Mandant AND inPapierkorb = 0",
                "@ID_Mandant", ID_Mandant)
        End Function
    End Class

    ''' <summary>The risks of one audit area (Prueffeld) of a client, from its 2.8.2.x papers not in the recycle bin.</summary>
    Public Class JAP_2_8_2_X_Inhalt_AHTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.JAP_2_8_2_X_Inhalt_AHDataTable, ByVal Prueffeld As Integer, ByVal ID_Mandant As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID, ID_AH, ID_MANDANT, ID_Prueffeld, Abschlussjahr, Relativ_R_falscher_Darstellungen, Risiko_PH_nicht_ausreichend, " &
                "KR, RB_MK_N, RB_MK_B, RB_MK_A FROM JAP_2_8_2_x_Inhalt_AH WHERE ID_Prueffeld = @Prueffeld AND ID_MANDANT = @ID_Mandant " &
                "AND ID_AH IN (SELECT ID FROM Arbeitshilfen WHERE inPapierkorb = 0)", "@Prueffeld", Prueffeld, "@ID_Mandant", ID_Mandant)
        End Function
    End Class

    ''' <summary>The risks on assertion level of one 2.8.3.1 paper.</summary>
    Public Class JAP_2_8_3_x_Inhalt_AHTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.JAP_2_8_3_x_Inhalt_AHDataTable, ByVal ID_AH As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID, ID_AH, ID_MANDANT, Abschlussjahr, Beschreibung, Risiko_PH_nicht_ausreichend, G_RB_MK_N, G_RB_MK_B, G_RB_MK_A, " &
                "RB_MK_N, RB_MK_B, RB_MK_A FROM JAP_2_8_3_x_Inhalt_AH WHERE ID_AH = @ID_AH ORDER BY ID", "@ID_AH", ID_AH)
        End Function
    End Class

    ''' <summary>The 2.8.2.x papers of a client year with their control risk and the IT measure kept in JAP_2_8_5.</summary>
    Public Class JAP_Arbeitshilfe_285TableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.JAP_Arbeitshilfe_285DataTable, ByVal ID_Mandant As Integer, ByVal AbschlussJahr As String) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT a.ID AS ID_AH, a.Dateiname AS Name, i.Relativ_R_falscher_Darstellungen, i.KR, i.BRB_Begruendung_des_Kontrollrisikos, " &
                "i.BRB_Auswirkung_auf_IT_Pruefung, i.BRB_Begruendung_IT_Risiko, j.Massnahme_durch_it FROM Arbeitshilfen a " &
                "INNER JOIN JAP_2_8_2_x_Inhalt_AH i ON i.ID_AH = a.ID LEFT JOIN JAP_2_8_5 j ON j.ID_AH = a.ID " &
                "WHERE a.ID_Mandant = @ID_Mandant AND a.AbschlussJahr = @AbschlussJahr AND a.inPapierkorb = 0 ORDER BY a.SortIndex",
                "@ID_Mandant", ID_Mandant, "@AbschlussJahr", AbschlussJahr)
        End Function
    End Class

End Namespace
