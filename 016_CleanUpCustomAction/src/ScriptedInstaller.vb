' Registers a Windows service that runs under the LocalSystem account and starts automatically,
' then adjusts the service's registry entry once the base installer has created it. The
' constructor builds a ServiceProcessInstaller and a ServiceInstaller and adds both to Installers.
' MyBase.Install then writes the service key under HKLM\System\CurrentControlSet\Services, which
' Install reopens to set the description, rewrite ImagePath and add an empty Parameters subkey.
' Uninstall removes that subkey tree after the base uninstall. The constructor and both phases
' swallow every exception, so a failed step ends that phase silently.
Imports System
Imports System.ComponentModel
Imports System.ServiceProcess
Imports System.ServiceProcess.ServiceController
Imports System.Configuration.Install
Imports Microsoft.Win32

<RunInstaller(True)> Public Class ScriptedInstaller
    Inherits System.Configuration.Install.Installer

    Private Enum Version
        Windows95 = 0
        Windows98
        Windows98SecondEdition
        WindowsMe
        WindowsNT3_51
        WindowsNT4
        Windows2000
        WindowsXP
        WindowsServer2003
        Unknown
    End Enum

    Private Const mServiceName As String = "T++ License Server"
    Private Const mServiceDescription As String = "T++ License Server"
    Private mServiceInstaller As ServiceProcess.ServiceInstaller
    Private mProcessInstaller As ServiceProcess.ServiceProcessInstaller

    ''' <summary>
    ''' Guard checked by the constructor and both phases; it starts True and the shown code never
    ''' assigns it again.
    ''' </summary>
    Private IsWindowsVersionOK As Boolean = True

    Sub New()
        If IsWindowsVersionOK = True Then
            Try
                'Set up the ServiceProcessInstaller
                mProcessInstaller = New ServiceProcess.ServiceProcessInstaller
                ' With LocalSystem, setup asks for no account name or password.
                mProcessInstaller.Account = ServiceProcess.ServiceAccount.LocalSystem

                'Setup the name and start type of the service
                mServiceInstaller = New ServiceProcess.ServiceInstaller
                With mServiceInstaller
                    .Description = mServiceDescription
                    .DisplayName = mServiceName
                    ' This name is also the registry key name that Install and Uninstall open
                    ' under Services.
                    .ServiceName = mServiceName
                    .StartType = ServiceProcess.ServiceStartMode.Automatic
                End With

                'Add installers to collection. Order is not important.
                Installers.Add(mServiceInstaller)
                Installers.Add(mProcessInstaller)

            Catch ex As Exception
                'Ignore errors
            End Try
        End If
    End Sub

    'Code to run during the install phase of the installation 
    Public Overrides Sub Install(ByVal StateServer As System.Collections.IDictionary)
        Try
            If IsWindowsVersionOK = True Then

                Dim appSettingsKey, scKey, csKey, sKey, lmKey As RegistryKey
                Dim tempStr As String = ""

                ' Must run before the registry edits, because the child installers create the
                ' service key; without it scKey is Nothing, SetValue throws, and the outer Catch
                ' skips every remaining step.
                MyBase.Install(StateServer)
                lmKey = Registry.LocalMachine.OpenSubKey("System")

                'Service Control Manager Key
                csKey = lmKey.OpenSubKey("CurrentControlSet")
                sKey = csKey.OpenSubKey("Services")
                ' Only this key is opened writable, because values are set on it; the parent keys
                ' are opened read-only.
                scKey = sKey.OpenSubKey(mServiceInstaller.ServiceName, True)
                scKey.SetValue("Description", mServiceDescription)
                Console.WriteLine("ImagePath: " & CStr(scKey.GetValue("ImagePath")))
                tempStr = CStr(scKey.GetValue("ImagePath"))
                ' Swaps only the file name, so "C:\App\MSICA.dll" becomes "C:\App\BELMEVELServer.exe";
                ' the match is case-sensitive, and a path without "MSICA.dll" is written back
                ' unchanged.
                tempStr = tempStr.Replace("MSICA.dll", "BELMEVELServer.exe")

                scKey.SetValue("ImagePath", tempStr)

                'Add Application Settings Key
                appSettingsKey = scKey.CreateSubKey("Parameters")
                ' CreateSubKey opens the key if it already exists, so a repeated install neither
                ' fails nor duplicates it.
                appSettingsKey.Close()
                scKey.Close()
                sKey.Close()
                csKey.Close()
                lmKey.Close()
            End If

        Catch ex As Exception
        End Try

    End Sub

    'Code to run during the uninstall phase of the installation
    Public Overrides Sub Uninstall(ByVal StateServer As System.Collections.IDictionary)
        Try
            If IsWindowsVersionOK = True Then
                Try

                    ' Runs first, so a failed base uninstall jumps to the inner Catch and no
                    ' registry keys are opened.
                    MyBase.Uninstall(StateServer)

                    'Deletion variables
                    Dim csKey, sKey, pKey, lmKey As RegistryKey
                    lmKey = Registry.LocalMachine.OpenSubKey("System")
                    csKey = lmKey.OpenSubKey("CurrentControlSet")
                    sKey = csKey.OpenSubKey("Services")
                    ' If the service key is already gone, pKey is Nothing and the inner Catch
                    ' below absorbs the error.
                    pKey = sKey.OpenSubKey(mServiceName, True)

                    Try
                        ' This throws when Parameters is missing; the skipped pKey.Close then
                        ' leaves that key open.
                        pKey.DeleteSubKeyTree("Parameters")
                        pKey.Close()
                    Catch ex As Exception
                        ' Ignore failure to delete non-existent registry entries
                    End Try

                    ' These run even when deletion fails, because the inner Try surrounds only the
                    ' delete and pKey.Close.
                    sKey.Close()
                    csKey.Close()
                    lmKey.Close()
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try

    End Sub

End Class
