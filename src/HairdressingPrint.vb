' Imports the report engine namespaces for an empty class.
Imports Wuming.Common
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class HairdressingPrint


End Class
