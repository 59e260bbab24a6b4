Imports System.Configuration
Imports Cylaza.Mediware.CAS.Core
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain
    ' The medicine list and its saved defaults, kept in PostgreSQL.
    Public Class MedicineBLL

        Private Const DefaultConnection As String = "EMR"

        ' The tables the screen's pickers look names up in, by the kind the page asks for.
        Private Shared ReadOnly LookupTables As New Dictionary(Of String, String) From {
            {"category", "medicine_category"}, {"route", "route"}, {"uom", "uom"}}

        ' Opens the web.config connection string of that name; the default one where none is named.
        Private Shared Function OpenConnection(connectionName As String) As NpgsqlConnection
            If String.IsNullOrEmpty(connectionName) Then connectionName = DefaultConnection
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings(connectionName).ConnectionString)
            connection.Open()
            Return connection
        End Function

        Private Shared Function Fill(command As NpgsqlCommand) As DataTable
            Dim table As New DataTable
            Using reader As NpgsqlDataReader = command.ExecuteReader()
                table.Load(reader)
            End Using
            Return table
        End Function

        ' The medicines whose name contains itemName in any case (all where it is empty), of categoryCode
        ' alone where one is given, with their saved defaults, numbered in order of name.
        Public Function GetMedicineItems(arg1 As String, arg2 As Boolean, arg3 As String, arg4 As String, itemName As String,
                                         arg6 As String, categoryCode As String, arg8 As Boolean, arg9 As Integer, arg10 As Boolean,
                                         arg11 As String, arg12 As Boolean, arg13 As Boolean, arg14 As Boolean, arg15 As String,
                                         arg16 As String, arg17 As Boolean, arg18 As Boolean, connectionName As String,
                                         arg20 As String, arg21 As String) As DataTable
            Using connection As NpgsqlConnection = OpenConnection(connectionName)
                Using command As New NpgsqlCommand(
                    "SELECT row_number() OVER (ORDER BY m.name, m.code) AS slno, m.code AS ""ItemCode"", m.name AS ""ItemName"", " &
                    "COALESCE(d.dosage::text, '') AS ""Dosage"", COALESCE(r.name, '') AS ""Route"", COALESCE(r.code, '') AS ""RouteCode"", " &
                    "COALESCE(u.name, '') AS ""UOM"", COALESCE(u.code, '') AS ""UOMCODE"", COALESCE(d.strength, '') AS ""Strength"" " &
                    "FROM medicine m LEFT JOIN medicine_default d ON d.medicine_code = m.code " &
                    "LEFT JOIN route r ON r.code = d.route_code LEFT JOIN uom u ON u.code = d.uom_code " &
                    "WHERE strpos(lower(m.name), lower(@name)) > 0 AND (@category = '' OR m.category_code = @category) " &
                    "ORDER BY m.name, m.code", connection)
                    command.Parameters.AddWithValue("name", If(itemName, ""))
                    command.Parameters.AddWithValue("category", If(categoryCode, ""))
                    Return Fill(command)
                End Using
            End Using
        End Function

        ' Stores each medicine's defaults, replacing those saved before, in one transaction; a dosage of 0 is none.
        ' The page hands the strength with its apostrophes doubled, as in an SQL literal; it is stored as typed.
        Public Sub SaveDefaultMedicine(medicines As List(Of MedicineDto))
            Using connection As NpgsqlConnection = OpenConnection("")
                Using transaction As NpgsqlTransaction = connection.BeginTransaction()
                    For Each medicine As MedicineDto In medicines
                        Using command As New NpgsqlCommand(
                            "INSERT INTO medicine_default (medicine_code, dosage, route_code, uom_code, strength, user_code) " &
                            "VALUES (@code, NULLIF(@dosage, 0), NULLIF(@route, ''), NULLIF(@uom, ''), @strength, @user) " &
                            "ON CONFLICT (medicine_code) DO UPDATE SET dosage = EXCLUDED.dosage, route_code = EXCLUDED.route_code, " &
                            "uom_code = EXCLUDED.uom_code, strength = EXCLUDED.strength, user_code = EXCLUDED.user_code", connection, transaction)
                            command.Parameters.AddWithValue("code", medicine.MedicineCode)
                            command.Parameters.AddWithValue("dosage", CDec(medicine.DefaultDosage))
                            command.Parameters.AddWithValue("route", medicine.DefaultRouteCode)
                            command.Parameters.AddWithValue("uom", medicine.DefaultUOMCode)
                            command.Parameters.AddWithValue("strength", medicine.DefaultStrength.Replace("''", "'"))
                            command.Parameters.AddWithValue("user", medicine.UserCode)
                            command.ExecuteNonQuery()
                        End Using
                    Next
                    transaction.Commit()
                End Using
            End Using
        End Sub

        ' The codes and names of the categories, routes or UOMs (kind) whose names contain text in any case.
        Public Function GetLookup(kind As String, text As String) As DataTable
            Using connection As NpgsqlConnection = OpenConnection("")
                Using command As New NpgsqlCommand("SELECT code, name FROM " & LookupTables(kind) &
                                                   " WHERE strpos(lower(name), lower(@text)) > 0 ORDER BY name", connection)
                    command.Parameters.AddWithValue("text", If(text, ""))
                    Return Fill(command)
                End Using
            End Using
        End Function

    End Class
End Namespace
