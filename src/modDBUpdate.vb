' Declares one event, Status_laden, which passes an integer to its handlers.
Imports System.Data.OleDb
Public Class modDBUpdate
  Public Event Status_laden(ByVal stand As Integer)
End Class
