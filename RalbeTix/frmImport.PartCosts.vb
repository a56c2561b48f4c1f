' Looks up a product's part ID, then that part's average, default-vendor, newest vendor or
' standard cost from the Fishbowl database. Each function opens its own connection from saved
' settings, runs one scalar query built by appending the integer argument, and closes the
' connection before returning. No connection or state is shared, so calls can come in any order.
' GetPartID supplies the PartID the cost functions take.
Imports System.Net.Mail
Imports CALDERIX.Fishbowl.Models
Imports Newtonsoft
Partial Public Class frmImport
    Inherits Form

    Public Function GetPartID(ProductID As Integer) As Integer
        Dim API As New FishbowlAPI
        API.LoadAllCredentialsFromSettings()
        API.OpenConnection()
        Dim cmd As IDbCommand = API.Connection.CreateCommand
        cmd.CommandText = "SELECT PartID FROM Product WHERE ID = " & ProductID
        Dim Partid As Object = cmd.ExecuteScalar
        ' A NULL column and a missing row both end as 0. CType(Nothing, Integer) is 0, and a
        ' missing row makes ExecuteScalar return Nothing, which becomes 0 on return.
        If IsDBNull(Partid) Then Partid = CType(Nothing, Integer)
        cmd.Dispose()
        API.CloseConnection()
        Return Partid
    End Function

    Public Function GetAverageCost(PartID As Integer) As Double?
        Dim API As New FishbowlAPI
        API.LoadAllCredentialsFromSettings()
        API.OpenConnection()
        Dim cmd As IDbCommand = API.Connection.CreateCommand
        cmd.CommandText = "SELECT AVGCOST FROM PARTCOST WHERE PartId = " & PartID
        Dim AvgCost As Object = cmd.ExecuteScalar
        If IsDBNull(AvgCost) Then AvgCost = CType(Nothing, Double)
        cmd.Dispose()
        API.CloseConnection()
        ' CDbl always yields a number, so the nullable result is never empty. A part with no
        ' PARTCOST row gives 0.
        Return CDbl(AvgCost)
    End Function

    Public Function GetDefaultVendorCost(PartID As Integer) As Double?
        Dim API As New FishbowlAPI
        API.LoadAllCredentialsFromSettings()
        API.OpenConnection()
        Dim cmd As IDbCommand = API.Connection.CreateCommand
        ' ExecuteScalar reads only the first row, so if several vendors carry DEFAULTFLAG = 1,
        ' just one cost comes back.
        cmd.CommandText = "SELECT LASTCOST FROM VENDORPARTS WHERE PartId = " & PartID & " AND DEFAULTFLAG = 1"
        Dim AvgCost As Object = cmd.ExecuteScalar
        If IsDBNull(AvgCost) Then AvgCost = CType(Nothing, Double)
        cmd.Dispose()
        API.CloseConnection()
        Return CDbl(AvgCost)
    End Function

    Public Function GetLastCost(PartID As Integer) As Double?
        Dim API As New FishbowlAPI
        API.LoadAllCredentialsFromSettings()
        API.OpenConnection()
        Dim cmd As IDbCommand = API.Connection.CreateCommand
        ' Firebird gets its FIRST 1 syntax and any other type gets MySQL's LIMIT 1. Both
        ' return the vendor cost with the newest LASTDATE.
        If MyFishbowl.FishbowlConnectionType = FishbowlAPI.FishbowlConnection.Firebird Then
            cmd.CommandText = "SELECT FIRST 1 LASTCOST FROM VENDORPARTS WHERE PartId = " & PartID & " ORDER BY LASTDATE DESC"
        Else
            cmd.CommandText = "SELECT LASTCOST FROM VENDORPARTS WHERE PartId = " & PartID & " ORDER BY LASTDATE DESC LIMIT 1"
        End If
        ' A part with no vendor rows returns 0, the same as one whose newest LASTCOST is NULL.
        Dim AvgCost As Object = cmd.ExecuteScalar
        If IsDBNull(AvgCost) Then AvgCost = CType(Nothing, Double)
        cmd.Dispose()
        API.CloseConnection()
        Return CDbl(AvgCost)
    End Function
    Public Function GetStandardCost(PartID As Integer) As Double?
        Dim API As New FishbowlAPI
        API.LoadAllCredentialsFromSettings()
        API.OpenConnection()
        Dim cmd As IDbCommand = API.Connection.CreateCommand
        cmd.CommandText = "SELECT STDCOST FROM Part WHERE Id = " & PartID
        Dim STDCost As Object = cmd.ExecuteScalar
        If IsDBNull(STDCost) Then STDCost = CType(Nothing, Double)
        cmd.Dispose()
        API.CloseConnection()
        ' Standard cost is read from the Part table itself. NULL or missing gives 0.
        Return CDbl(STDCost)
    End Function


End Class
