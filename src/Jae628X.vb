' Binds the embedded Jae628X.rpt template to a typed report class created by
' CachedJae628X.CreateReport. It exposes six sections and ten parameter fields, the largest
' parameter set here. Every typed property looks up its object by zero-based position when read,
' so the class and the .rpt must keep the same order. The sections follow the JAE7332 layout. The
' parameters do not: Referenz and Prueffeld are inserted at 3 and 4, which pushes Durchgesehen,
' Qualitätssicherung, BildOrt and BildBreite two places later.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ComponentModel

Public Class Jae628X
        Inherits ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' Must remain the last part of FullResourceName, which adds the TELTANOR prefix.
            Return "Jae628X.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Always true. The setter discards its value.
            Return true
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' The report is loaded by this full name. It must equal the embedded resource name under the
    ''' TELTANOR namespace, and it must agree with ResourceName.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "TELTANOR.Jae628X.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' DesignerSerializationVisibility here and DesignerSerializationVisibilityAttribute elsewhere
    ''' are the same attribute, because VB allows the Attribute suffix to be omitted. Both forms
    ''' keep the property out of designer-generated code.
    ''' </summary>
    <Browsable(false),  _
     DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property ReportHeaderSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property TSection2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections(5) is the highest section index read. A shorter template fails only when
            ' this property is read.
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Mandantenname() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 0. The first three parameters sit at the same places as in JAE7332.
            Return Me.DataDefinition.ParameterFields(0)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Mandantenauftrag() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(1)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Erstellt() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(2)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Referenz() As CrystalDecisions.Shared.IParameterField
        Get
            ' Referenz takes index 3, which JAE7332 uses for Durchgesehen. Parameter code copied
            ' by index from the other templates would write into this field instead.
            Return Me.DataDefinition.ParameterFields(3)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Prueffeld() As CrystalDecisions.Shared.IParameterField
        Get
            ' Prueffeld at 4 completes the two-slot insertion. Every later parameter sits two
            ' positions past its JAE7332 index.
            Return Me.DataDefinition.ParameterFields(4)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Durchgesehen() As CrystalDecisions.Shared.IParameterField
        Get
            ' Durchgesehen at 5, compared with 3 in JAE7332 and JAE6332_2008.
            Return Me.DataDefinition.ParameterFields(5)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Qualitätssicherung() As CrystalDecisions.Shared.IParameterField
        Get
            Return Me.DataDefinition.ParameterFields(6)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_BildOrt() As CrystalDecisions.Shared.IParameterField
        Get
            ' BildOrt moved from 5 to 7 by the two inserted parameters.
            Return Me.DataDefinition.ParameterFields(7)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_BildBreite() As CrystalDecisions.Shared.IParameterField
        Get
            ' BildBreite at 8. The shift is the same two places: 6 in JAE7332 plus Referenz and
            ' Prueffeld gives 8.
            Return Me.DataDefinition.ParameterFields(8)
        End Get
    End Property
    
    <Browsable(false),  _
     DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Parameter_Datum_Stand() As CrystalDecisions.Shared.IParameterField
        Get
            ' Index 9 is the tenth and last parameter. If the template has fewer than ten
            ' parameters, the failure appears at this read, not at construction.
            Return Me.DataDefinition.ParameterFields(9)
        End Get
    End Property
    
End Class
