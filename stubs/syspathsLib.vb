' Stand-in for the host's path library (syspathsLib), which can't be had here: it finds the host's
' configuration files, such as the section catalogues "<name>pro.xml", in the Catalogues folder
' beside the program. There is no installed product to locate, so the product's settings are taken
' and not needed.
Namespace syspathsLib

    Public Enum SYSNProductEnum
        kEngineering
    End Enum

    Public Class Sysn
        Public ReadOnly Property REP As New SysnPaths
    End Class

    Public Class SysnPaths
        Private configFolder As String

        Public Sub InitProductByEnum(ByVal product As SYSNProductEnum)
        End Sub

        ' The registry key of the product's application settings.
        Public Function CreateProductAppRegPath(ByVal version As String, ByVal application As String, ByVal extra As String) As String
            Return "Software\" & application & "\" & version & extra
        End Function

        Public Sub SetRegistryPath(ByVal registryPath As String)
        End Sub

        Public Sub InitProductVersion(ByVal version As String, ByVal version2 As String, ByVal patch As String, ByVal compilation As Integer)
        End Sub

        Public Sub Init()
            configFolder = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Catalogues")
        End Sub

        ' Sets path to the configuration file and rc to 1 where it exists, 0 where it doesn't.
        Public Sub ChkCfg(ByVal kind As Integer, ByVal fileName As String, ByRef path As String, ByRef rc As Integer)
            path = IO.Path.Combine(configFolder, fileName)
            rc = If(File.Exists(path), 1, 0)
        End Sub
    End Class

End Namespace
