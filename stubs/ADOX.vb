' Stand-in for ADOX.Catalog, the COM class of Windows' ADO extensions, which cannot be had here.
' The program only creates one (mdl_Main.dbDatasheets) and calls nothing on it.
Namespace Global.ADOX
    Public Class Catalog
    End Class
End Namespace
