Option Strict Off
Option Explicit On

Partial Public Class TELTANORDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PruefungsstrategieTabelle2024Row
        Inherits Global.System.Data.DataRow
        
        Private tablePruefungsstrategieTabelle2024 As PruefungsstrategieTabelle2024DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Name() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Name in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property _0() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024._0Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte 0 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024._0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property _1() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024._1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte 1 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024._1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property _2() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024._2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte 2 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024._2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property _3() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024._3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte 3 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024._3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Postenwesentlichkeit_VORLAGE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Postenwesentlichkeit_VORLAGEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Postenwesentlichkeit_VORLAGE in Tabelle PruefungsstrategieTabelle" &  _
                            "2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Postenwesentlichkeit_VORLAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Gesamtrisiko_VORLAGE() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Gesamtrisiko_VORLAGEColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Gesamtrisiko_VORLAGE in Tabelle PruefungsstrategieTabelle2024 ist " &  _
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Gesamtrisiko_VORLAGEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Format() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.FormatColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Format in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.FormatColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Reihenfolge2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Reihenfolge2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Reihenfolge2 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Reihenfolge2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Jahr() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.JahrColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Jahr in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.JahrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property ID_INHALT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.ID_INHALTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte ID_INHALT in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.ID_INHALTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Id_Mandant() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Id_MandantColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Id_Mandant in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Id_MandantColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Id_Bilanz() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Id_BilanzColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Id_Bilanz in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Id_BilanzColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Id_AH() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Id_AHColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Id_AH in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Id_AHColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Betrag() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.BetragColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Betrag in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.BetragColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Prozent() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.ProzentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Prozent in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.ProzentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ausgewertet() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.AusgewertetColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausgewertet in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.AusgewertetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Nachweis_NachKontrolle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Nachweis_NachKontrolleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Nachweis_NachKontrolle in Tabelle PruefungsstrategieTabelle2024 ist" &  _
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Nachweis_NachKontrolleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bewertung_NachKontrolle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Bewertung_NachKontrolleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bewertung_NachKontrolle in Tabelle PruefungsstrategieTabelle2024 is"& _ 
                            "t DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Bewertung_NachKontrolleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Ausweis_NachKontrolle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Ausweis_NachKontrolleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Ausweis_NachKontrolle in Tabelle PruefungsstrategieTabelle2024 ist "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Ausweis_NachKontrolleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property IKS_NachKontrolle() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.IKS_NachKontrolleColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte IKS_NachKontrolle in Tabelle PruefungsstrategieTabelle2024 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.IKS_NachKontrolleColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property STD_S0() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.STD_S0Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STD_S0 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.STD_S0Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property STD_S1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.STD_S1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STD_S1 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.STD_S1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property STD_Nachweis() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.STD_NachweisColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STD_Nachweis in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.STD_NachweisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property STD_Bewertung() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.STD_BewertungColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STD_Bewertung in Tabelle PruefungsstrategieTabelle2024 ist DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.STD_BewertungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property STD_Ausweis() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.STD_AusweisColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STD_Ausweis in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.STD_AusweisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property STD_IKS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.STD_IKSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte STD_IKS in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.STD_IKSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Anpassung_Nachweis() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_NachweisColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Anpassung_Nachweis in Tabelle PruefungsstrategieTabelle2024 ist DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_NachweisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Anpassung_Bewertung() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_BewertungColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Anpassung_Bewertung in Tabelle PruefungsstrategieTabelle2024 ist D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_BewertungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Anpassung_Ausweis() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_AusweisColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Anpassung_Ausweis in Tabelle PruefungsstrategieTabelle2024 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_AusweisColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Anpassung_IKS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_IKSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Anpassung_IKS in Tabelle PruefungsstrategieTabelle2024 ist DBNull" & _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.Anpassung_IKSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property Bemerkung() As String
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.BemerkungColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte Bemerkung in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.BemerkungColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property nurS0S1() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.nurS0S1Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte nurS0S1 in Tabelle PruefungsstrategieTabelle2024 ist DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.nurS0S1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
        Public Property PHdokumentiert_Ja() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePruefungsstrategieTabelle2024.PHdokumentiert_JaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Der Wert für Spalte PHdokumentiert_Ja in Tabelle PruefungsstrategieTabelle2024 ist DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePruefungsstrategieTabelle2024.PHdokumentiert_JaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
