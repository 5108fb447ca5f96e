' Installs SQL Server from a setup package beside the executable, using the instance name typed in
' the combo box, and can list instances visible on the network.
Imports System.Data
Public Class VALTAVEL

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Me.Cursor = Cursors.WaitCursor
        btnNext.Enabled = False
        ' With Wait set to True, Shell blocks until setup exits, so the form closes only
        ' afterward.
        Shell(Application.StartupPath + "/VALTAVEL2005.exe /qb INSTANCENAME=" & Me.cboServer.Text & " ADDLOCAL=All SECURITYMODE=SQL SAPWD=" & System.Configuration.ConfigurationManager.AppSettings("SAPWD") & " DISABLENETWORKPROTOCOLS=0 SQLAUTOSTART=1 SQLBROWSERAUTOSTART=1", AppWinStyle.MinimizedFocus, True)
        Application.DoEvents()
        Me.Close()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub VALTAVEL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Throws if the combo box has no items.
        cboServer.SelectedIndex = 0
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click

        Dim dt As System.Data.DataTable
        Dim sdse As System.Data.Sql.SqlDataSourceEnumerator = System.Data.Sql.SqlDataSourceEnumerator.Instance
        ' Returns one row per instance found.
        dt = sdse.GetDataSources()

        lbServer.Items.Clear()
        For Each row As DataRow In dt.Rows

            ' Default instances have an empty InstanceName, so they show as blank entries.
            lbServer.Items.Add(row("InstanceName").ToString())

        Next

    End Sub
End Class
