-- The tables of the TELTANOR database (SQL Server, T-SQL). The SQL Server stand-in runs this
-- script when it creates a new database file.

CREATE TABLE [dbo].[Datenbank](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Version] [nchar](10) NOT NULL,
	[Eingespieltam] [datetime] NOT NULL,
	[EingespieltVon] [nvarchar](50) NULL,
	[Lizenzanzahl] [int] NULL,
	[ClientCode] [nvarchar](100) NULL,
	[Server] [bit] NOT NULL,
	[Erstellt_am] [datetime] NULL,
	[ServerCheck] [nvarchar](50) NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Session](
	[ID_Session] [nvarchar](250) NOT NULL,
	[ID_User] [int] NOT NULL,
	[logindate] [datetime] NOT NULL,
	[checkdate] [datetime] NOT NULL,
	[ClientName] [nvarchar](256) NOT NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[LicVersion](
	[RegNumber] [nvarchar](255) NULL,
	[Freischaltcode] [nvarchar](255) NULL,
	[LizenzNehmer] [nvarchar](200) NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[LicBenutzer](
	[Benutzer] [int] NULL,
	[Login] [datetime] NULL,
	[aktiv] [datetime] NULL,
	[ClientName] [nvarchar](256) NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Server](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Name] [nvarchar](50) NULL,
	[Server] [nvarchar](255) NULL,
	[Pass] [int] NULL,
	[aktiv] [bit] NOT NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[User](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Vorname] [nvarchar](50) NULL,
	[Nachname] [nvarchar](50) NULL,
	[kuerzel] [nvarchar](50) NULL,
	[Passwort] [nvarchar](100) NULL,
	[Email] [nvarchar](255) NULL,
	[Kommentar] [nvarchar](max) NULL,
	[ClientCode] [nvarchar](100) NULL,
	[lastlogin] [datetime] NULL,
	[PassGeandertAm] [datetime] NULL,
	[alleMandanten] [bit] NOT NULL DEFAULT (0),
	[lastMandantID] [int] NULL DEFAULT (0),
	[lastBAUMModul] [nvarchar](50) NULL,
	[lastBAUMJahr] [nvarchar](50) NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[UserProfile](
	[profil_id] [int] IDENTITY(1,1) NOT NULL,
	[name] [nvarchar](255) NULL,
	[V_Benutzer] [bit] NULL,
	[V_Mandanten] [bit] NULL,
	[V_Rollen] [bit] NULL,
	[V_Handbücher] [bit] NULL,
	[K_Fertig] [bit] NULL,
	[K_Durchgesehen] [bit] NULL,
	[K_Qualitaetssicherung] [bit] NULL,
	[K_DatumswerteAendern] [bit] NULL,
	[AH_sperren] [bit] NULL,
	[Zugang_Eigene_Praxis] [bit] NULL,
	[Zugang_Einstellungen] [bit] NULL,
	[AH_Uebernahme_altSystem] [bit] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[UserProfilMembers](
	[profil_id] [int] NOT NULL,
	[user_id] [int] NOT NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[UserMdt](
	[Id_Mandant] [int] NOT NULL,
	[Id_User] [int] NOT NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Mandant](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Nr] [int] NULL,
	[Name] [nvarchar](255) NOT NULL,
	[Rechtsform] [nvarchar](50) NULL,
	[Kapitalorientiert] [bit] NULL DEFAULT (0),
	[Branche] [nvarchar](255) NULL,
	[Sitz] [nvarchar](255) NULL,
	[GegruendetAm] [datetime] NULL,
	[Adresse_str] [nvarchar](255) NULL,
	[Adresse_plz_ort] [nvarchar](255) NULL,
	[Groesse] [nvarchar](50) NULL,
	[Notizen] [nvarchar](max) NULL,
	[Auftragserweiterung] [nvarchar](255) NULL,
	[Rechnungslegungsnorm] [nvarchar](50) NULL,
	[Siegel] [bit] NULL DEFAULT (0),
	[Kommentar] [nvarchar](max) NULL,
	[Abschlussstichtag] [datetime] NULL,
	[Kanzlei] [bit] NOT NULL DEFAULT (0),
	[Ausgelagert] [bit] NOT NULL DEFAULT (0),
	[AusgelagertAm] [datetime] NULL,
	[AusgelagertVon] [nvarchar](50) NULL,
	[Abgeschlossen] [bit] NOT NULL DEFAULT (0),
	[AbgeschlossenAm] [datetime] NULL,
	[AbgeschlossenVon] [nvarchar](50) NULL,
	[Logo] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Logo](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Logo] [image] NULL,
	[Logoname] [nvarchar](255) NULL,
	[EingespieltVon] [nvarchar](50) NULL,
	[Eingespieltam] [datetime] NULL,
	[deleted] [bit] NULL DEFAULT (0),
	[STD] [bit] NULL DEFAULT (0)
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Arbeitshilfen](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](218) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[AbschlussJahr] [nvarchar](50) NULL,
	[FreigabeVon] [nvarchar](50) NULL,
	[DurchgesehenVon] [nvarchar](50) NULL,
	[QSVon] [nvarchar](50) NULL,
	[Erstelltvon] [nvarchar](50) NULL,
	[gesperrtVon] [nvarchar](50) NULL,
	[letzteAenderungVon] [nvarchar](50) NULL,
	[Zusatz] [nvarchar](50) NULL,
	[CheckSumme] [nvarchar](50) NULL,
	[AHgesperrtVon] [nvarchar](50) NULL,
	[ausHandbuch] [nvarchar](50) NULL,
	[Kommentar] [nvarchar](256) NULL,
	[GroupCaptionName] [nvarchar](500) NULL,
	[SortIndex] [nvarchar](500) NULL,
	[GueltigAb] [datetime] NULL,
	[GueltigBis] [datetime] NULL,
	[Eingespielt] [datetime] NULL,
	[letzteAenderung] [datetime] NULL,
	[FreigabeAM] [datetime] NULL,
	[DurchgesehenAm] [datetime] NULL,
	[QSAm] [datetime] NULL,
	[ErstelltAm] [datetime] NULL,
	[gesperrtAm] [datetime] NULL,
	[AHgesperrtAm] [datetime] NULL,
	[letzteAenderung_AH] [datetime] NULL,
	[aktiv] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[ID_User] [int] NULL,
	[ID_Mandant] [int] NULL,
	[Logo] [int] NULL,
	[prozent] [int] NULL,
	[gesperrt] [bit] NOT NULL DEFAULT (0),
	[inPapierkorb] [bit] NULL DEFAULT (0)
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Arbeitshilfen_Ablage](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[ID_Arbeitshilfen] [int] NULL,
	[Anzeigename] [nvarchar](255) NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Daten] [image] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Baum](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[ID_Index] [int] NULL,
	[ID_Parent] [int] NULL,
	[Jahr] [smallint] NULL,
	[Icon] [smallint] NULL,
	[SuchIndex] [nvarchar](255) NULL,
	[Nummer] [nvarchar](50) NULL,
	[Name] [nvarchar](255) NULL,
	[Modus] [nvarchar](50) NULL,
	[Sortindex] [nvarchar](50) NULL,
	[ROOT_Name] [nvarchar](255) NULL,
	[Dokumente] [nvarchar](255) NULL,
	[AktualisiertAm] [datetime] NULL,
	[istSTD] [bit] NULL DEFAULT (0),
	[istSichtbar] [bit] NULL DEFAULT (1)
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[BILMOG_JAP_Handbuch](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[name] [nvarchar](255) NULL,
	[STD] [bit] NULL DEFAULT (0),
	[GueltigAb] [datetime] NULL,
	[GueltigBis] [datetime] NULL,
	[Eingespielt] [datetime] NULL,
	[letzteAenderung] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[Logo] [int] NULL,
	[Vorgaenger] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[BILMOG_JAE_Handbuch](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[name] [nvarchar](255) NULL,
	[STD] [bit] NULL DEFAULT (0),
	[GueltigAb] [datetime] NULL,
	[GueltigBis] [datetime] NULL,
	[Eingespielt] [datetime] NULL,
	[letzteAenderung] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[Logo] [int] NULL,
	[Vorgaenger] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[BILMOG_KAP_Handbuch](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[name] [nvarchar](255) NULL,
	[STD] [bit] NULL DEFAULT (0),
	[GueltigAb] [datetime] NULL,
	[GueltigBis] [datetime] NULL,
	[Eingespielt] [datetime] NULL,
	[letzteAenderung] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[Logo] [int] NULL,
	[Vorgaenger] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[MaBV_Handbuch](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[name] [nvarchar](255) NULL,
	[STD] [bit] NULL DEFAULT (0),
	[GueltigAb] [datetime] NULL,
	[GueltigBis] [datetime] NULL,
	[Eingespielt] [datetime] NULL,
	[letzteAenderung] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[Logo] [int] NULL,
	[Vorgaenger] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[OHB_Handbuch](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[name] [nvarchar](255) NULL,
	[STD] [bit] NULL DEFAULT (0),
	[GueltigAb] [datetime] NULL,
	[GueltigBis] [datetime] NULL,
	[Eingespielt] [datetime] NULL,
	[letzteAenderung] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[Logo] [int] NULL,
	[Vorgaenger] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[BILMOG_JAP_Handbuch_Jahr](
	[ID_Handbuch] [int] NULL,
	[Jahr] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[IND_Handbuch](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Daten] [image] NULL,
	[Dateiname] [nvarchar](255) NULL,
	[Modul] [nvarchar](50) NULL,
	[Art] [nvarchar](50) NULL,
	[Document_Index] [nvarchar](50) NULL,
	[Endung] [nvarchar](50) NULL,
	[Name] [nvarchar](255) NULL,
	[GroupCaptionName] [nvarchar](500) NULL,
	[Kommentar] [nvarchar](256) NULL,
	[ausHandbuch] [nvarchar](50) NULL,
	[Eingespielt von] [nvarchar](50) NULL,
	[Geändert von] [nvarchar](50) NULL,
	[Jahr] [nvarchar](50) NULL,
	[Eingespielt] [datetime] NULL,
	[VersionUp] [int] NULL,
	[VersionLo] [int] NULL,
	[Vorgaenger] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[Prueffeld](
	[ID] [numeric](18, 0) NOT NULL,
	[Name] [nvarchar](255) NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_Pruefungsstrategie](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Nummer] [nvarchar](50) NULL,
	[AHIndex] [nvarchar](50) NULL,
	[Name] [nvarchar](255) NULL,
	[0] [nvarchar](50) NULL,
	[1] [nvarchar](50) NULL,
	[2] [nvarchar](50) NULL,
	[3] [nvarchar](50) NULL,
	[Reihenfolge] [int] NULL,
	[Reihenfolge2] [int] NULL,
	[Jahr] [int] NULL,
	[nurS0S1] [bit] NULL,
	[Postenwesentlichkeit] [bit] NULL,
	[Gesamtrisiko] [bit] NULL,
	[Format] [bit] NULL,
	[Gruppe] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_Pruefungsstrategie_Gruppe](
	[ID_Pruefungsstrategie] [int] NULL,
	[ID_Gruppe] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_Pruefungsstrategie_Tabelle_AH](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Id_Mandant] [int] NULL,
	[Id_Bilanz] [int] NULL,
	[Id_AH] [int] NULL,
	[Betrag] [nvarchar](50) NULL,
	[Prozent] [nvarchar](50) NULL,
	[PrueffeldRA] [nvarchar](50) NULL,
	[PHdokumentiert] [bit] NULL,
	[PHdokumentiert_Ja] [bit] NULL,
	[PHdokumentiert_Nein] [bit] NULL,
	[Nachweis_NachKontrolle] [int] NULL,
	[Bewertung_NachKontrolle] [int] NULL,
	[Ausweis_NachKontrolle] [int] NULL,
	[IKS_NachKontrolle] [int] NULL,
	[STD_S0] [bit] NULL,
	[STD_S1] [bit] NULL,
	[STD_Nachweis] [int] NULL,
	[STD_Bewertung] [int] NULL,
	[STD_Ausweis] [int] NULL,
	[STD_IKS] [int] NULL,
	[Anpassung_Nachweis] [bit] NULL,
	[Anpassung_Bewertung] [bit] NULL,
	[Anpassung_Ausweis] [bit] NULL,
	[Anpassung_IKS] [bit] NULL,
	[Ausgewertet] [int] NULL,
	[Bemerkung] [nvarchar](max) NULL,
	[A_STD_S0] [bit] NULL,
	[A_STD_S1] [bit] NULL,
	[A_STD_Nachweis] [int] NULL,
	[A_STD_Bewertung] [int] NULL,
	[A_STD_Ausweis] [int] NULL,
	[A_STD_IKS] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_Pruefungsstrategie_Risiken](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Reihenfolge] [int] NULL,
	[Name] [nvarchar](255) NULL,
	[Format] [bit] NULL,
	[Jahr] [int] NULL,
	[Gruppe] [int] NULL,
	[Bold] [bit] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_Pruefungsstrategie_Risiken_Tabelle_AH](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Id_Mandant] [int] NULL,
	[Id_Risiken] [int] NULL,
	[Id_AH] [int] NULL,
	[Beschreibung] [nvarchar](max) NULL,
	[PrueffeldFehlerrisiken] [nvarchar](max) NULL,
	[1] [nvarchar](50) NULL,
	[2] [nvarchar](50) NULL,
	[3] [nvarchar](50) NULL,
	[4] [nvarchar](50) NULL,
	[5] [nvarchar](50) NULL,
	[6] [nvarchar](50) NULL,
	[7] [nvarchar](50) NULL,
	[8] [nvarchar](50) NULL,
	[9] [nvarchar](50) NULL,
	[10] [nvarchar](50) NULL,
	[11] [nvarchar](50) NULL,
	[ID_AH_Ausgewertet] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_2_x](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Reihenfolge] [int] NULL,
	[Risikofaktoren] [nvarchar](255) NULL,
	[Jahr] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_2_x_Tabelle_AH](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Id_Mandant] [int] NULL,
	[ID_Format] [int] NULL,
	[Id_AH] [int] NULL,
	[Nachweis_Vollstaendig] [int] NULL,
	[Nachweis_Eintritt] [int] NULL,
	[Nachweis_Periodenabgrenzung] [int] NULL,
	[Bewertung_Genauigkeit] [int] NULL,
	[Ausweis_Kontenzuordnung] [int] NULL,
	[Ausweis_Darstellung] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_2_x_Inhalt_AH](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[ID_AH] [int] NULL,
	[ID_MANDANT] [int] NULL,
	[ID_Prueffeld] [int] NULL,
	[Abschlussjahr] [nvarchar](50) NULL,
	[RB_OK_N] [int] NULL,
	[RB_OK_B] [int] NULL,
	[RB_OK_A] [int] NULL,
	[RB_MK_N] [int] NULL,
	[RB_MK_B] [int] NULL,
	[RB_MK_A] [int] NULL,
	[KR] [int] NULL,
	[Risiko_PH_nicht_ausreichend] [int] NULL,
	[Weitere_Risiken] [int] NULL,
	[Risiko_PH_nicht_ausreichend_Begruendung] [nvarchar](max) NULL,
	[Relativ_R_falscher_Darstellungen] [nvarchar](max) NULL,
	[BRB_Vollstaendigkeit] [nvarchar](max) NULL,
	[BRB_Eintritt] [nvarchar](max) NULL,
	[BRB_Periodenabgrenzung] [nvarchar](max) NULL,
	[BRB_Genauigkeit] [nvarchar](max) NULL,
	[BRB_Kontentzuordnung] [nvarchar](max) NULL,
	[BRB_Darstellung] [nvarchar](max) NULL,
	[BRB_Begruendung_des_Kontrollrisikos] [nvarchar](max) NULL,
	[BRB_Begruendung_IT_Risiko] [nvarchar](max) NULL,
	[BRB_Auswirkung_auf_IT_Pruefung] [bit] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_2_x_Auswirkungen_auf_AH](
	[ID_Pruefungsstrategie] [int] NULL,
	[ID_AH] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_3_x_Inhalt_AH](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[ID_AH] [int] NOT NULL,
	[ID_MANDANT] [int] NOT NULL,
	[Beschreibung] [nvarchar](max) NULL,
	[Abschlussjahr] [nvarchar](50) NOT NULL,
	[RB_MK_N] [int] NOT NULL,
	[RB_MK_B] [int] NOT NULL,
	[RB_MK_A] [int] NOT NULL,
	[Risiko_PH_nicht_ausreichend] [int] NOT NULL,
	[G_RB_MK_N] [int] NOT NULL,
	[G_RB_MK_B] [int] NOT NULL,
	[G_RB_MK_A] [int] NOT NULL,
	[G_KR] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_3_x_Auswirkungen_auf_AH](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[ID_Pruefungsstrategie] [int] NOT NULL,
	[ID_AH] [int] NOT NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[JAP_2_8_5](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[ID_AH] [int] NULL,
	[Massnahme_durch_it] [nvarchar](max) NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[BilMoG_JAP_Bilanz](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Nummer] [nvarchar](50) NULL,
	[Reihenfolge] [int] NULL,
	[Reihenfolge2] [int] NULL,
	[AHIndex] [nvarchar](50) NULL,
	[Name] [nvarchar](255) NULL,
	[Name08] [nvarchar](255) NULL,
	[0] [nvarchar](50) NULL,
	[1] [nvarchar](50) NULL,
	[2] [nvarchar](50) NULL,
	[3] [nvarchar](50) NULL,
	[Prueffeld] [int] NULL,
	[Postenwesentlichkeit] [bit] NULL,
	[Gesamtrisiko] [bit] NULL,
	[Format] [bit] NULL,
	[Jahr] [int] NULL
) ON [PRIMARY]
GO
CREATE TABLE [dbo].[BilMoG_JAP_Bilanz_Auswertung](
	[ID] [int] IDENTITY(1,1) NOT NULL,
	[Id_Mandant] [int] NULL,
	[Id_Bilanz] [int] NULL,
	[Id_AH] [int] NULL,
	[Betrag] [nvarchar](50) NULL,
	[Prozent] [nvarchar](50) NULL,
	[Postenwesentlichkeit] [nvarchar](50) NULL,
	[Risikoanalyse] [nvarchar](50) NULL,
	[Gesamtrisiko] [nvarchar](50) NULL,
	[Pruefungsstrategie] [nvarchar](50) NULL,
	[Bemerkung] [nvarchar](max) NULL,
	[Ausgewertet] [int] NULL,
	[Krit_PZiele] [nvarchar](50) NULL,
	[Krit_PZiele_Anp] [nvarchar](50) NULL,
	[FRN] [int] NULL,
	[FRB] [int] NULL,
	[FRA] [int] NULL,
	[N] [int] NULL,
	[B] [int] NULL,
	[A] [int] NULL
) ON [PRIMARY]
GO
