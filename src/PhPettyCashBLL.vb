Imports System.Configuration
Imports System.Data.Common

Namespace Cylaza.Mediware.CAS.Domain

    ' Reads the pharmacy's petty cash vouchers.
    Public Class PhPettyCashBLL

        ' The vouchers that the criteria (a condition on Phpettycash) select, in voucher-number order.
        Public Function SearchPettyCashPharmacy(ByVal strCriteria As String) As DataTable
            ' The provider name of the "Pharmacy" connection string picks the ADO.NET provider
            ' factory, so the same code builds its connection and adapter for whichever database
            ' the configuration names.
            Dim setting As ConnectionStringSettings = ConfigurationManager.ConnectionStrings("Pharmacy")
            Dim factory As DbProviderFactory = DbProviderFactories.GetFactory(setting.ProviderName)
            Dim dt As New DataTable
            Using con As DbConnection = factory.CreateConnection()
                con.ConnectionString = setting.ConnectionString
                Dim adapter As DbDataAdapter = factory.CreateDataAdapter()
                adapter.SelectCommand = con.CreateCommand()
                ' strCriteria goes into the statement verbatim after Where, so it must be a
                ' complete condition over Phpettycash columns; an empty string leaves the
                ' statement incomplete.
                adapter.SelectCommand.CommandText = "Select Pc_No, Pcd_Date, Pcc_Type, Pcc_Desc, Pcn_Amount, Pcc_Slno, Pcc_Cancel From Phpettycash Where " & strCriteria & " Order By Pc_No"
                ' Fill opens the closed connection itself and closes it after reading, and the
                ' Using then disposes it.
                adapter.Fill(dt)
            End Using
            ' A search with no matches returns an empty table, not Nothing.
            Return dt
        End Function

    End Class

End Namespace
