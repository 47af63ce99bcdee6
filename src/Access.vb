Imports System.Data.OleDb

''' <summary>
''' The program's shared state: the data connection, the window that drives the toolbar
''' (ActiveObj), and the single instances of the windows that others write into. Each reference
''' already holds a form, because callers Dispose the old one before creating the next.
''' </summary>
Public Module Access
    Public ActiveObj As String = ""
    Public CarMessage As Car = New Car
    Public GuestMessage As guest = New guest
    Public ProviderMessage As Provider = New Provider
    Public MemberMessage As MemberCard = New MemberCard
    Public HairdressingMessage As HairdressingObj = New HairdressingObj
    Public HairdressingMaterialMessage As HairdressingMaterial = New HairdressingMaterial
    Public SaleMessage As Sale = New Sale
    Public BuyMessage As Buy = New Buy
    Public OrderMessage As HairdressingOrders = New HairdressingOrders
    Public InWaValue As InWaSurplus = New InWaSurplus
    Public EditHairdressingOrderMessage As HairdressingOrderEdit = New HairdressingOrderEdit
    Public SaleTargetForm As SaleEdit = New SaleEdit
    Public BuyTargetForm As BuyEdit = New BuyEdit

    ''' <summary>The data file that My.Settings.DataFile names, beside the program when the path is relative.</summary>
    Public Function DataFile() As String
        Return IO.Path.Combine(Application.StartupPath, My.Settings.DataFile)
    End Function

    Public Class Connection
        ''' <summary>The connection to the data file; a missing data file is created from the schema script.</summary>
        Public Shared Function Connect() As OleDbConnection
            Dim file As String = DataFile()
            Dim cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & file)
            If Not IO.File.Exists(file) Then
                Using script As New IO.StreamReader(GetType(Connection).Assembly.GetManifestResourceStream("Schema.sql"))
                    Call New OleDbCommand(script.ReadToEnd(), cnn).ExecuteNonQuery()
                End Using
            End If
            Return cnn
        End Function
    End Class
End Module
