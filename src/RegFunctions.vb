Option Strict Off
Option Explicit On


Imports Microsoft.VisualBasic
Imports Microsoft.Win32
Module RegFunctions

    Public Function CreateNewKey(ByRef sNewKeyName As String) As Integer

        Dim myKey As RegistryKey

        Try
            'Open a subkey as writable
            'This will thrown a SecurityException if the user
            'Does not have permission to view the registry key.
            'This will thrown a IOException if the Registry key
            'has been marked for deletion.

            myKey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)

            myKey.CreateSubKey(sNewKeyName).Close()
            myKey.Close()

            CreateNewKey = 1

        Catch ex As Exception
            CreateNewKey = 0
        End Try
    End Function

    Public Function SetValue(ByRef sKeyName As String, ByRef sValueName As String, ByRef sValue As String) As Integer

        Dim myKey As RegistryKey

        Try
            '*******************************************************************
            'get a reference to the current user's registry
            '*******************************************************************

            myKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & sKeyName, True)

            '*******************************************************************
            'set the value of the registry key
            '*******************************************************************
            myKey.SetValue(sValueName, sValue)

            myKey.Close()

            SetValue = 1

        Catch ex As Exception
            SetValue = 0
        End Try
    End Function

    Public Function GetValue(ByRef sKeyName As String, ByRef sValueName As String) As String

        Dim myKey As RegistryKey

        Try
            myKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\" & sKeyName, True)

            GetValue = myKey.GetValue(sValueName)

            myKey.Close()

        Catch ex As Exception
            GetValue = ""
        End Try

    End Function

End Module
