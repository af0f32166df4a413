' Program entry point that takes its command-line arguments as one pipe-delimited command, may
' adjust Windows regional number settings, and runs the operation named by the first field on a
' ComptaManager or wsEdiNotarial object. Main stores the parsed fields in public module fields,
' gCmdArgs and gCmdNbArgs, which are visible program-wide. Before several commands it pads the
' array with a default second field. Marker files in the exe folder switch on the debug and demo
' behaviour, and KConst gathers the fixed folder paths.
Option Strict Off
Imports Authentic.Utile
Imports Common.Logging
Imports Common.Logging.Simple

Module ModMain

    ''' <summary>
    ''' Module-level logger used by Main and ControleOptionsRegionales; the overloads taking an
    ''' exception keep its stack trace in the log.
    ''' </summary>
    Private log As ILog = LogManager.GetLogger(GetType(ModMain))
#If DEBUG Then
    Public gJournal As New ThermoJour
    Public gHSession As Integer = 0
    Public gHSessionErr As Integer = 0
    Public gVersSign As String = ""
    Public gErrSchema As Integer 'valeur maximale retournée le dernier validate
    Public gStrDn As String
#Else
    Public gJournal As New ThermoJour
    Public gHSession As Integer = 0
    Public gHSessionErr As Integer = 0
    Public gVersSign As String = ""
    Public gErrSchema As Integer
    Public gStrDn As String
#End If
    ''' <summary>
    ''' Result codes for the IBAN check: Main returns RETOUR_OK when the check passes and RETOUR_KO
    ''' when it fails.
    ''' </summary>
    Public Const RETOUR_OK = 1
    Public Const RETOUR_KO = -1
    ''' <summary>
    ''' Parsed command state filled by Main: gCmdArgsLigne is the rejoined argument text, gCmdArgs
    ''' holds its pipe-separated fields and gCmdNbArgs the field count as parsed.
    ''' </summary>
    Public gCmdNbArgs As Integer
    Public gCmdArgs() As String
    Public gCmdArgsLigne As String
    Public gErrFileName As String

    ''' <summary>True si le fichier Debug.txt existe</summary>
    Public ReadOnly Property ModeDebug() As Boolean
        Get
            Return System.IO.File.Exists("C:\Pelvimex\Authentic\exe\Debug.txt")
        End Get
    End Property

    ''' <summary>
    ''' Like ModeDebug, this checks for a marker file on every read, so creating or deleting the
    ''' file changes behaviour without a rebuild; Main only logs it.
    ''' </summary>
    Public ReadOnly Property ModeDemo() As Boolean
        Get
            Return System.IO.File.Exists("C:\Pelvimex\Authentic\exe\Demo.txt")
        End Get
    End Property

    ''' <summary>
    ''' KFDir and KFDirExe hold the same folder. KFDirImpExp names the same folder as KFDirFic but
    ''' has no trailing backslash, so a separator must be added before appending a file name.
    ''' </summary>
    Public Class KConst
        'repertoires
        ' --- Dossiers exe et EVT   ---
        Public Const KFDir As String = "C:\Pelvimex\Authentic\exe\" 'Dossier des Exe
        Public Const KFDirExe As String = "C:\Pelvimex\Authentic\exe\"   'Dossier des Exe
        Public Const KFDirEvt As String = "C:\Pelvimex\Authentic\exe\Evt\"   'Dossier des Evt

        'e-Files
        Public Const KFDirFic As String = "C:\Pelvimex\Authentic\Fichiers\" ' Dossier des Fichiers
        Public Const KFDirImpExp As String = "C:\Pelvimex\Authentic\Fichiers"
        Public Const KFDirImage As String = "C:\Pelvimex\Authentic\exe\Images\"

        'Temporisation
        Public Const KTIMETOSLEEP As Integer = 500

    End Class

    ''' <summary>
    ''' Returns an exit code to the calling process. The argument array becomes one pipe-delimited
    ''' command, and gCmdArgs(0) selects the operation through a series of separate If tests.
    ''' </summary>
    Public Function Main(ByVal CmdArgs() As String) As Integer
#If Not DEBUG Then
        ' The Try exists only in release builds, so under DEBUG an exception reaches the debugger
        ' instead of being logged and shown.
        Try
#End If
        Dim I As Integer
        ' The message box blocks until the user closes it, so while Debug.txt exists every run
        ' waits for a click.
        If ModeDebug Then
            MsgBox("Mode Debug activé.")
        End If
        Dim vCmdLigne As String
        vCmdLigne = ""
        For Each sCmd As String In CmdArgs
            vCmdLigne = vCmdLigne & " " & sCmd
        Next
        log.Info("ServicerealCompta.exe" & vCmdLigne)
        If ModeDemo Then
            log.Info("Mode DEMO activé")
        End If
        ' Removes this file, if it exists, before any command runs, so no copy from an earlier run
        ' remains.
        If System.IO.File.Exists("C:\Tmp\WebRetour.txt") Then
            System.IO.File.Delete("C:\Tmp\WebRetour.txt")
        End If

        gCmdNbArgs = 0
        If CmdArgs.Length > 0 Then
            ' The arguments are joined with single spaces and padded with one space at each end,
            ' and Substring then removes those two outer spaces, so the pipe, not the space,
            ' separates fields. Example: args {"EXTRAIT|CAB", "X"} give " EXTRAIT|CAB X ", then
            ' "EXTRAIT|CAB X", then fields {"EXTRAIT", "CAB X"} with gCmdNbArgs = 2.
            gCmdArgsLigne = " "
            For I = 0 To CmdArgs.Length - 1
                gCmdArgsLigne = gCmdArgsLigne & CmdArgs(I) & " "
            Next I
            'Permet de supprimer espace début fin
            gCmdArgsLigne = gCmdArgsLigne.Substring(1, gCmdArgsLigne.Length - 2)
            gCmdArgs = StringEx.Split(gCmdArgsLigne, "|", StringSplitOptions.None)
            gCmdNbArgs = gCmdArgs.Length
            ' Regional settings are checked before any command runs, and only when at least one
            ' argument was passed.
            ControleOptionsRegionales()

            ' Every test compares the same first field, so at most one branch matches. Only this
            ' branch and the signing branch return at once; the rest fall through the remaining
            ' tests.
            If gCmdArgs(0) = "CONTROLEIBAN" Then
                Dim vIban As String = gCmdArgs(1)
                Dim vWsEdiNotarial As New wsEdiNotarial(vIban)
                If vWsEdiNotarial.ControleIban() Then
                    Return RETOUR_OK
                Else
                    Return RETOUR_KO
                End If
            ElseIf gCmdArgs(0) = "AUTHENTIFICATION" Then
                Dim vManCompta As New ComptaManager
                vManCompta.Authentification()
            End If


            If gCmdArgs(0) = "HABILITATION" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ' ReDim Preserve grows the array to two elements and keeps the command in
                    ' index 0, then a default second field is stored. gCmdNbArgs is not updated
                    ' and still holds 1.
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                Dim vFileName As String = ""
                vManCompta.Habilitation(vFileName)
            End If

            If gCmdArgs(0) = "VIREMENT" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.Virement()

            End If
            If gCmdArgs(0) = "VIREMENTMULTI" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.VirementMulti()

            End If

            If gCmdArgs(0) = "AVISOPERER" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.Avisoperer()
            End If
            If gCmdArgs(0) = "ARAVISOPERER" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                ' ARAVISOPERER and ARAVISOPERERCLOT call the same routine, passing 0 and 1
                ' respectively.
                vManCompta.ARavisoperer(0)
            End If
            If gCmdArgs(0) = "ARAVISOPERERCLOT" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.ARavisoperer(1)
            End If
            'Récupération du Code LORROZA de la confidentielle
            If gCmdArgs(0) = "GETCODECSN" Then
                Dim vManCompta As New ComptaManager
                vManCompta.GetCodeLORROZA()
            End If

            If gCmdArgs(0) = "GETOFFICEINFO" Then
                Dim vManCompta As New ComptaManager
                vManCompta.GetOfficeInfo()
            End If

            If gCmdArgs(0) = "EXTRAIT" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.Extrait()
            End If
            If gCmdArgs(0) = "GETRIB" Then
                Dim vManCompta As New ComptaManager
                vManCompta.GetRib()
            End If
            If gCmdArgs(0) = "GETIBAN" Then
                Dim vManCompta As New ComptaManager
                vManCompta.GetIban()
            End If
            If gCmdArgs(0) = "CLOTUREAFF" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.ClotureAff()
            End If
            If gCmdArgs(0) = "ETATCLOTUREAFF" Then
                Dim vManCompta As New ComptaManager
                If gCmdNbArgs < 2 Then
                    ReDim Preserve gCmdArgs(1)
                    gCmdArgs(1) = "COMPTAXE400EDI83"
                End If
                vManCompta.EtatClotureAff()
            End If
            If gCmdArgs(0) = "TABLEAUDEBORD" Then
                Dim vManCompta As New ComptaManager
                ' A fixed client code is used unless a second field was supplied, which then
                ' replaces it; ETATSTAT and DAP follow the same rule.
                Dim vCodeClient As String = "pelvimex#ficen#v1.0"
                If Not (gCmdNbArgs < 2) Then
                    vCodeClient = gCmdArgs(1)
                End If
                vManCompta.EnvoiTableauDeBord(vCodeClient)
            End If
            If gCmdArgs(0) = "ETATSTAT" Then
                Dim vManCompta As New ComptaManager
                Dim vCodeClient As String = "pelvimex#ficen#v1.0"
                If Not (gCmdNbArgs < 2) Then
                    vCodeClient = gCmdArgs(1)
                End If
                vManCompta.EnvoiEtatStat(vCodeClient)
            End If
            If gCmdArgs(0) = "DAP" Then
                Dim vManCompta As New ComptaManager
                Dim vCodeClient As String = "pelvimex#ficen#v1.0"
                If Not (gCmdNbArgs < 2) Then
                    vCodeClient = gCmdArgs(1)
                End If
                vManCompta.EnvoiDap(vCodeClient)
            End If
            If gCmdArgs(0) = "GENFACT" Then
                Dim vManCompta As New ComptaManager
                vManCompta.GenererRtfFact(gCmdArgs(1))
            End If
            If gCmdArgs(0) = "GENOPENFACT" Then
                Dim vManCompta As New ComptaManager
                vManCompta.GenererEtOuvrirRtfFact(gCmdArgs(1))
            End If
            If gCmdArgs(0) = "SIGNEFICHIERCOMPTA" Then
                'ici on n'a en paramètres que le cabinet
                'et le chemin du fichier
                gCmdArgs(2) = gCmdArgs(2).Replace("\\", "\")
                Dim vRes As Integer
                ' The path has doubled backslashes collapsed and is then split after its last
                ' backslash or slash. Example: "C:\\Dir\\f.xml" becomes "C:\Dir\f.xml", which
                ' gives directory "C:\Dir\", file "f.xml" and signed output "C:\Dir\S_f.xml". With
                ' no separator, LastIndexOfAny returns -1, so the directory is empty and the whole
                ' text is the file name.
                Dim vRepertoire As String = gCmdArgs(2).Substring(0, gCmdArgs(2).LastIndexOfAny("\/".ToCharArray()) + 1)
                Dim vFichier As String = gCmdArgs(2).Substring(gCmdArgs(2).LastIndexOfAny("\/".ToCharArray()) + 1)
                ' The value returned by SigneUnFichier becomes the exit code unchanged.
                vRes = SigneUnFichier(gCmdArgs(1), gCmdArgs(2), vRepertoire & "S_" & vFichier, 1)
                Return vRes
            End If
        Else
            ' With no arguments nothing is parsed or run; only the program name is shown.
            MsgBox("ServiceRealCompta.exe")

        End If
#If Not DEBUG Then
        Catch ex As Exception
            ' Any exception from parsing or from a command is logged with its stack trace, and its
            ' message is shown to the user.
            log.Error("Erreur globale : ", ex)
            MsgBox(ex.Message)
        End Try
#End If

    End Function

    ''' <summary>
    ''' Runs only when the OptionsRegionales.txt marker exists. It sets the decimal and monetary
    ''' decimal separators to a comma and the monetary thousands separator to a space, first for the
    ''' current user and then for the .DEFAULT profile under HKEY_USERS.
    ''' </summary>
    Public Sub ControleOptionsRegionales()
        ' Any failure ends this and is logged, for example OpenSubKey returning Nothing for a missing
        ' key, or a write being refused. Settings not yet written stay as they were.
        Try
            If System.IO.File.Exists("C:\Pelvimex\Authentic\Options\OptionsRegionales.txt") Then
                log.Info("ControleOptionsRegionales")
                Using vKeySub As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\International", True)
                ' With Option Strict Off, the Object from GetValue is compared late-bound as text,
                ' so a missing value (Nothing) counts as an empty string and gets written. A value
                ' is written only when it differs, so repeated runs leave matching settings
                ' untouched.
                If vKeySub.GetValue("sDecimal") <> "," Then
                    vKeySub.SetValue("sDecimal", ",")
                End If
                If vKeySub.GetValue("sMonDecimalSep") <> "," Then
                    vKeySub.SetValue("sMonDecimalSep", ",")
                End If
                If vKeySub.GetValue("sMonThousandSep") <> " " Then
                    vKeySub.SetValue("sMonThousandSep", " ")
                End If
                End Using
                Using vKeySub As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.Users.OpenSubKey(".DEFAULT\Control Panel\International", True)
                If vKeySub.GetValue("sDecimal") <> "," Then
                    vKeySub.SetValue("sDecimal", ",")
                End If
                If vKeySub.GetValue("sMonDecimalSep") <> "," Then
                    vKeySub.SetValue("sMonDecimalSep", ",")
                End If
                If vKeySub.GetValue("sMonThousandSep") <> " " Then
                    vKeySub.SetValue("sMonThousandSep", " ")
                End If
                End Using
            End If
        Catch ex As Exception
            log.Error("ControleOptionsRegionales : ", ex)

        End Try

    End Sub
End Module
