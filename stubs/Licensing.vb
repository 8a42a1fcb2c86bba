' Stand-in for the licensing component, which cannot be had here. It always refuses: the one
' licence it gives is in the "licence not found / not defined" status, with no days and no
' hardware identity. It makes no key and has no setter and no demo.
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text

Namespace LicenseModel

    ''' <summary>
    ''' Every status name the program tests. Names that stand in the same place of the program's
    ''' five-name lists share one value; the fifth place is "licence not found / not defined".
    ''' </summary>
    Public Enum LicenseStatus
        OrderBegun = 1
        SqlServer2005 = 1
        O_6_Destruction_Totale_Du_Module = 1
        Blocked = 1
        SQLite = 1
        OrderLate = 2
        SqlServer2008 = 2
        O_4_Module_Suppression_Du_Module = 2
        Expired = 2
        OleDb = 2
        OrderEnded = 3
        SqlServer2008_Express = 3
        O_7_Module_Expire = 3
        Revoked = 3
        Tampered = 3
        Text = 3
        DemoDelay = 4
        SqlServer2012 = 4
        O_5_Destruction_Totale_Impossible = 4
        Invalid = 4
        Firebird = 4
        LicenceNotFound = 5
        SqlServerCE40 = 5
        O_1_NON_DEFINI = 5
        NotActivated = 5
        Unregistered = 5
        Custom = 5
        O_2_Demo_Nb_Jour_Limites = 6
        DemoMode = 6
    End Enum

End Namespace

Namespace Licensing

    Public Class Licence
        Public ReadOnly Property ExpirationDays As Integer = 0
        Public ReadOnly Property HardwareID As String = ""

        Public Function GetState() As LicenseModel.LicenseStatus
            Return LicenseModel.LicenseStatus.LicenceNotFound
        End Function

        Public Function GetStatus() As LicenseModel.LicenseStatus
            Return GetState()
        End Function

        Public Function GetLicType() As LicenseModel.LicenseStatus
            Return GetState()
        End Function

        Public Function GetDemoModeUsedDays() As Integer
            Return 0
        End Function

        Public Function GetNbrDaysFromInstallation() As Integer
            Return 0
        End Function
    End Class

    Public NotInheritable Class ActiveSession
        Private Shared ReadOnly Current As New Licence

        Public Shared Function GetLicence() As Licence
            Return Current
        End Function

        Public Shared Function GetLicense() As Licence
            Return Current
        End Function

        Public Shared Function GetCurrent() As Licence
            Return Current
        End Function
    End Class

End Namespace

Namespace HardwareInfo

    Public NotInheritable Class DesktopIdentity

        ''' <summary>
        ''' The identity of this machine that a licence would be issued for: a hash of the facts
        ''' that the flags choose, written as four groups of four hexadecimal digits.
        ''' </summary>
        Public Shared Function GenDesktopID(ByVal useProcessor As Boolean, ByVal useBios As Boolean, ByVal useBoard As Boolean, ByVal useMachineName As Boolean, ByVal useOperatingSystem As Boolean, ByVal useUser As Boolean) As String
            Dim facts As New StringBuilder
            If useProcessor Then facts.Append(Environment.ProcessorCount).Append(ReadFact("/proc/cpuinfo", "model name"))
            If useBios Then facts.Append(ReadFact("/sys/class/dmi/id/bios_version", ""))
            If useBoard Then facts.Append(ReadFact("/sys/class/dmi/id/board_name", ""))
            If useMachineName Then facts.Append(Environment.MachineName)
            If useOperatingSystem Then facts.Append(Environment.OSVersion.VersionString)
            If useUser Then facts.Append(Environment.UserName)
            Using sha As SHA256 = SHA256.Create()
                Dim hex As String = BitConverter.ToString(sha.ComputeHash(Encoding.UTF8.GetBytes(facts.ToString()))).Replace("-", "")
                Return String.Join("-", hex.Substring(0, 4), hex.Substring(4, 4), hex.Substring(8, 4), hex.Substring(12, 4))
            End Using
        End Function

        ''' <summary>
        ''' The first line of a file that starts with the prefix, or "" where there is none.
        ''' </summary>
        Private Shared Function ReadFact(ByVal path As String, ByVal prefix As String) As String
            If Not File.Exists(path) Then Return ""
            Return If(File.ReadLines(path).FirstOrDefault(Function(line) line.StartsWith(prefix)), "")
        End Function
    End Class

End Namespace
