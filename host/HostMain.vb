Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Stand-in for the host EMR: opens the database of suclient.ini, loads the setup, reads the user given on the
''' command line and opens the reception window (clsEMRJupsu.JupsuStart) until it closes.
''' Usage: Host.exe userId [chart]; Host.exe userId daegi opens the waiting-list printout (clsEMRJupsu.DaegiP) instead.
''' </summary>
Module HostMain
    <STAThread>
    Sub Main(args As String())
        ' The plug-in formats dates with the current culture and expects yyyy-MM-dd.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ko-KR")
        Application.EnableVisualStyles()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        ' Windows finds regsvr32.exe on the PATH (DllReg); here its stand-in sits beside Host.exe.
        Environment.SetEnvironmentVariable("PATH", dir & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))

        myCon = New MySqlConnection(IniFile_Read(dir & "\suclient.ini", "DB", "ConnectionString"))
        myCon.Open()
        SetupLoad(dir)

        Dim usr As New userRecord With {.ID = If(args.Length > 0, args(0), "")}
        usr.Name = userNameSeek(usr.ID)
        Dim emr As New talteVio.clsEMRJupsu
        If args.Length > 1 AndAlso args(1) = "daegi" Then
            emr.DaegiP(myCon, WSREC, WKSREC, usr, BasePath)
            Application.Run(Application.OpenForms.OfType(Of talteVio.frmDaegiP)().First())
            Return
        End If
        ' The partner apps' objects, when the clinic uses them (suclient.ini [Partner] Goodoc / Ddocdoc = Y).
        Dim uses = Function(k As String) IniFile_Read(dir & "\suclient.ini", "Partner", k).ToUpper = "Y"
        ' With a chart, reception is opened on that patient as the host EMR does from a chart (ShowJupsuWithPatient).
        If args.Length > 1 Then
            emr.ShowJupsuWithPatient(usr, args(1))
        Else
            emr.JupsuStart(myCon, WSREC, WKSREC, usr, BasePath, "", "",
                           If(uses("Goodoc"), New PartnerApps.clsGoodoc, Nothing), If(uses("Ddocdoc"), New PartnerApps.clsDdocdoc, Nothing))
        End If

        ' JupsuStart only shows the window (none when the permission check refused it).
        Dim f = Application.OpenForms.OfType(Of talteVio.frmJupsu)().FirstOrDefault()
        If f IsNot Nothing Then Application.Run(f)
        myCon.Close()
    End Sub
End Module
