Imports System
Imports System.DateTime
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DevExpress.XtraReports.UI
Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Module members are shared, so addlogo holds one program-wide value.
''' </summary>
Module modMain
  Public addlogo As String 'naam van logo voor onderaan de rapporten
End Module
