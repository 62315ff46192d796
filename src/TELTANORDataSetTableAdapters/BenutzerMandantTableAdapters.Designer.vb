Option Strict Off
Option Explicit On

' The TableAdapters of sign-in, users, roles, sessions, clients and logos (no designer file was kept for them).
Namespace TELTANORDataSetTableAdapters

    Public Class UserTableAdapter
        Inherits TELTANORTableAdapter

        Private Const Abfrage As String = "SELECT ID AS Id, Vorname, Nachname, kuerzel, Passwort, lastlogin, Email, Kommentar, PassGeandertAm, alleMandanten, ClientCode, " &
            "Vorname + ' ' + Nachname + ' (' + kuerzel + ')' AS Anmeldung FROM [User]"

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.UserDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " ORDER BY Nachname, Vorname")
        End Function

        ''' <summary>Only users whose role grants access to the own practice (Zugang_Eigene_Praxis).</summary>
        Public Overloads Overridable Function FillByKanzleiBerechtigung(ByVal dataTable As TELTANORDataSet.UserDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " WHERE ID IN (SELECT m.user_id FROM UserProfilMembers m, UserProfile p " &
                "WHERE m.profil_id = p.profil_id AND p.Zugang_Eigene_Praxis = 1) ORDER BY Nachname, Vorname")
        End Function

        Public Overloads Overridable Function FillByBenutzerID(ByVal dataTable As TELTANORDataSet.UserDataTable, ByVal ID As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " WHERE ID = @ID", "@ID", ID)
        End Function
    End Class

    Public Class UserProfilOptionenTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.UserProfilOptionenDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT profil_id, name, V_Benutzer, V_Mandanten, V_Rollen, [V_Handbücher], K_Fertig, K_Durchgesehen, " &
                "K_Qualitaetssicherung, K_DatumswerteAendern, AH_sperren, Zugang_Eigene_Praxis, Zugang_Einstellungen, AH_Uebernahme_altSystem " &
                "FROM UserProfile ORDER BY name")
        End Function
    End Class

    Public Class SessionTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.SessionDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID_Session, ID_User, logindate, checkdate, ClientName FROM Session")
        End Function
    End Class

    ''' <summary>The signed-in sessions with the user's name.</summary>
    Public Class User_SessionTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.User_SessionDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT u.Vorname + ' ' + u.Nachname + ' (' + u.kuerzel + ')' AS Anzeigename, s.ClientName, s.logindate, s.checkdate " &
                "FROM Session s, [User] u WHERE s.ID_User = u.ID ORDER BY s.logindate")
        End Function
    End Class

    Public Class MandantTableAdapter
        Inherits TELTANORTableAdapter

        Private Const Abfrage As String = "SELECT ID AS Id, Nr, Name, Rechtsform, Kapitalorientiert, Branche, Sitz, GegruendetAm, Adresse_str, Adresse_plz_ort, " &
            "Abschlussstichtag, Groesse, Siegel, Notizen, Auftragserweiterung, Rechnungslegungsnorm, Ausgelagert, Kanzlei, Logo, Abgeschlossen, " &
            "AusgelagertAm, AbgeschlossenAm, AbgeschlossenVon, AusgelagertVon, Kommentar FROM Mandant"

        ''' <summary>The own practice: the rows marked Kanzlei, one per year.</summary>
        Public Overloads Overridable Function FillByEigenePraxis(ByVal dataTable As TELTANORDataSet.MandantDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " WHERE Kanzlei = 1 ORDER BY Abschlussstichtag DESC")
        End Function

        Public Overloads Overridable Function FillByMandantenListeohneKanzlei(ByVal dataTable As TELTANORDataSet.MandantDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " WHERE Kanzlei = 0 ORDER BY Name, Nr, Abschlussstichtag DESC")
        End Function
    End Class

    ''' <summary>The clients to choose from, one row per name and number; Name shows "Name (Nr)".</summary>
    Public Class Mandant_WechselTableAdapter
        Inherits TELTANORTableAdapter

        Private Const Abfrage As String = "SELECT DISTINCT m.Name + ' (' + CAST(m.Nr AS varchar) + ')' AS Name, m.Name AS MandantName, m.Nr FROM Mandant m"

        ''' <summary>The clients of the user with this Kuerzel: those linked in UserMdt, or all where the user has alleMandanten.</summary>
        Public Overloads Overridable Function FillbyKuerzel(ByVal dataTable As TELTANORDataSet.Mandant_WechselDataTable, ByVal Kuerzel As String) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & ", [User] u WHERE u.kuerzel = @Kuerzel AND m.Kanzlei = 0 AND m.Ausgelagert = 0 " &
                "AND (u.alleMandanten = 1 OR m.ID IN (SELECT Id_Mandant FROM UserMdt WHERE Id_User = u.ID)) ORDER BY Name", "@Kuerzel", Kuerzel)
        End Function

        Public Overloads Overridable Function FillByKanzlei(ByVal dataTable As TELTANORDataSet.Mandant_WechselDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " WHERE m.Kanzlei = 1 ORDER BY Name")
        End Function
    End Class

    ''' <summary>The closing dates (years) of one client, newest first; ID is the Mandant row of that year.</summary>
    Public Class Mandant_Wechseln_JahrTableAdapter
        Inherits TELTANORTableAdapter

        Private Const Abfrage As String = "SELECT DISTINCT m.Abschlussstichtag, m.ID, m.Name + ' (' + CAST(m.Nr AS varchar) + ')' AS Displayname FROM Mandant m"

        Public Overloads Overridable Function FillByUSERID_MName_MNr(ByVal dataTable As TELTANORDataSet.Mandant_Wechseln_JahrDataTable, ByVal USERID As Integer, ByVal MName As String, ByVal MNr As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & ", [User] u WHERE u.ID = @USERID AND m.Name = @MName AND m.Nr = @MNr AND m.Ausgelagert = 0 " &
                "AND (u.alleMandanten = 1 OR m.ID IN (SELECT Id_Mandant FROM UserMdt WHERE Id_User = u.ID)) ORDER BY m.Abschlussstichtag DESC",
                "@USERID", USERID, "@MName", MName, "@MNr", MNr)
        End Function

        Public Overloads Overridable Function FillByKanzlei(ByVal dataTable As TELTANORDataSet.Mandant_Wechseln_JahrDataTable, ByVal MName As String, ByVal MNr As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, Abfrage & " WHERE m.Kanzlei = 1 AND m.Name = @MName AND m.Nr = @MNr ORDER BY m.Abschlussstichtag DESC",
                "@MName", MName, "@MNr", MNr)
        End Function
    End Class

    ''' <summary>The client years of a user that can be checked out, with the year of the closing date.</summary>
    Public Class CheckOutMandantenTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.CheckOutMandantenDataTable, ByVal ID_User As Integer) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID, Name AS name, DATEPART(year, Abschlussstichtag) AS Jahr, Abschlussstichtag FROM Mandant " &
                "WHERE Kanzlei = 0 AND Ausgelagert = 0 AND ID IN (SELECT Id_Mandant FROM UserMdt WHERE Id_User = @ID_User) ORDER BY Name", "@ID_User", ID_User)
        End Function
    End Class

    ''' <summary>The logos not marked deleted.</summary>
    Public Class LogoTableAdapter
        Inherits TELTANORTableAdapter

        Public Overloads Overridable Function Fill(ByVal dataTable As TELTANORDataSet.LogoDataTable) As Integer
            Return Me.FillMitAbfrage(dataTable, "SELECT ID, Logo, Logoname, Eingespieltam, EingespieltVon, STD, deleted FROM Logo WHERE deleted = 0 OR deleted IS NULL")
        End Function
    End Class

End Namespace
