' Wraps the .NET registry API behind Win32-style root handle numbers: callers pass a root constant
' and a subkey path, and each function maps that number to the matching Microsoft.Win32.Registry
' root through its own Select Case. Deletion works bottom-up, so the recursive deleters list
' children with EnumRegistryKeys, remove each child tree first, then delete the parent with
' DeleteRegistryKey and confirm with CheckRegistryKey. The spyware variant also logs each removed
' key and adds one to a counter on the main form. Reads and writes create a missing key on demand
' through CreateRegistryKey, and opened keys are closed before a normal return.
Option Strict Off
Option Explicit On
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.Compatibility
Imports System
Module RegistryHelpers
    ''' <summary>
    ''' Predefined Win32 root handle values; a number that matches none of these in a function's
    ''' Select Case leaves that function with no key to work on.
    ''' </summary>
    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Public Const HKEY_CURRENT_USER As Integer = &H80000001
    Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Public Const HKEY_USERS As Integer = &H80000003
    Public Const HKEY_PERFORMANCE_DATA As Integer = &H80000004
    Public Const HKEY_CURRENT_CONFIG As Integer = &H80000005
    Public Const HKEY_DYN_DATA As Integer = &H80000006

    ''' <summary>
    ''' Short aliases with the same values, so a caller may pass either spelling and hit the same
    ''' Case.
    ''' </summary>
    Public Const HKCR As Integer = HKEY_CLASSES_ROOT
    Public Const HKCU As Integer = HKEY_CURRENT_USER
    Public Const HKLM As Integer = HKEY_LOCAL_MACHINE
    Public Const HKU As Integer = HKEY_USERS
    Public Const HKPD As Integer = HKEY_PERFORMANCE_DATA
    Public Const HKCC As Integer = HKEY_CURRENT_CONFIG
    Public Const HKDD As Integer = HKEY_DYN_DATA


    ''' <summary>
    ''' Binds kernel32's RtlMoveMemory under the name CopyMemory, which copies numBytes bytes from
    ''' source to dest.
    ''' </summary>
    Public Declare Sub CopyMemory Lib "kernel32" Alias "RtlMoveMemory" (ByVal dest As Object, ByVal source As Object, ByVal numBytes As Long)

    ''' <summary>
    ''' Deletes one key with no subkeys and reports True only if CheckRegistryKey afterwards finds
    ''' it gone. DeleteSubKey is told not to throw on a missing key, so deleting an absent key also
    ''' yields True. A key that still has subkeys makes DeleteSubKey throw, which lands in the Catch
    ''' and returns False; DeleteRegistryKeys exists to empty the tree first.
    ''' </summary>
    Public Function DeleteRegistryKey(ByVal hKey As Long, ByVal Keyname As String) As Boolean
        Try
            Select Case hKey
                Case HKLM
                    Registry.LocalMachine.DeleteSubKey(Keyname, False)
                Case HKCU
                    Registry.CurrentUser.DeleteSubKey(Keyname, False)
                Case HKU
                    Registry.Users.DeleteSubKey(Keyname, False)
                Case HKCR
                    Registry.ClassesRoot.DeleteSubKey(Keyname, False)
                Case HKPD
                    Registry.PerformanceData.DeleteSubKey(Keyname, False)
                Case HKCC
                    Registry.CurrentConfig.DeleteSubKey(Keyname, False)
                Case HKDD
                    Registry.DynData.DeleteSubKey(Keyname, False)
            End Select

            ' Logged before the result is checked, so a key that survives still gets this line.
            MCHELog("Deleted Registry Key: " + Keyname)

            If Not CheckRegistryKey(hKey, Keyname) Then
                DeleteRegistryKey = True
            Else
                DeleteRegistryKey = False
            End If
        Catch ex As System.Exception
            ShowException(ex.Message, "DeleteRegistryKey")
            DeleteRegistryKey = False
        End Try
    End Function

    ''' <summary>
    ''' Removes a whole tree depth-first. For A with child B, which has child C, the call on A
    ''' recurses into A\B, which recurses into A\B\C; C has no children and is deleted, then B, then
    ''' A. The children's results are not checked; only the final existence test on KeyName decides
    ''' the return value.
    ''' </summary>
    Public Function DeleteRegistryKeys(ByVal hKey As Long, ByVal KeyName As String) As Boolean

        Try
            Dim colKeys As Collection = EnumRegistryKeys(hKey, KeyName)
            ' CShort limits the count to 32767; a larger count throws and the method returns False
            ' through the Catch.
            Dim keyCount As Short = CShort(colKeys.Count)

            If keyCount > 0 Then
                For Each SubKey As Object In colKeys
                    DeleteRegistryKeys(hKey, KeyName & "\" & SubKey)
                Next
                Call DeleteRegistryKey(hKey, KeyName)
            Else
                Call DeleteRegistryKey(hKey, KeyName)
            End If

            If Not CheckRegistryKey(hKey, KeyName) Then
                Return (True)
            Else
                Return (False)
            End If
        Catch ex As System.Exception
            ShowException(ex.Message, "DeleteRegistryKeys")
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Same depth-first walk as DeleteRegistryKeys, but each key is deleted only if it exists
    ''' beforehand, and every successful deletion is logged and counted. Because each level of the
    ''' recursion counts its own key, a tree of three keys adds 3 to the counter.
    ''' </summary>
    Public Function DeleteSpywareKeys(ByVal hKey As Long, ByVal KeyName As String) As Boolean

        Try
            Dim colKeys As Collection = EnumRegistryKeys(hKey, KeyName)
            Dim keyCount As Short = CShort(colKeys.Count)

            If keyCount > 0 Then
                For Each SubKey As Object In colKeys
                    DeleteSpywareKeys(hKey, KeyName & "\" & SubKey)
                Next
                If CheckRegistryKey(hKey, KeyName) Then
                    If DeleteRegistryKey(hKey, KeyName) Then
                        ' The message from UpdateStatus is what gets written to the log.
                        MCHELog(UpdateStatus("--Deleted registry key: \" & KeyName & " and all subkeys.", True))
                        ' The counter box holds a formatted number: its text is parsed with CDbl,
                        ' incremented and reformatted with "###,##0", so "999" becomes "1,000".
                        MCHEForm.DefInstance.txtSpywareRegKeys.Text = VB6.Format((CDbl(MCHEForm.DefInstance.txtSpywareRegKeys.Text) + 1), "###,##0")
                    End If
                End If
            Else
                If CheckRegistryKey(hKey, KeyName) Then
                    If DeleteRegistryKey(hKey, KeyName) Then
                        MCHELog(UpdateStatus("--Deleted registry key: \" & KeyName & " and all subkeys.", True))
                        MCHEForm.DefInstance.txtSpywareRegKeys.Text = VB6.Format(CDbl(MCHEForm.DefInstance.txtSpywareRegKeys.Text) + 1, "###,##0")
                    End If
                End If
            End If

            If Not CheckRegistryKey(hKey, KeyName) Then
                Return (True)
            Else
                Return (False)
            End If
        Catch ex As System.Exception
            ShowException(ex.Message, "DeleteSpywareKeys")
            Return (False)
        End Try
    End Function

    ''' <summary>
    ''' Deletes one named value from a key opened with write access. DeleteValue throws when the
    ''' value is absent, so a missing value comes back as False through the Catch rather than as
    ''' success.
    ''' </summary>
    Public Function DeleteRegistryValue(ByVal hKey As Long, ByVal KeyName As String, ByVal ValueName As String) As Boolean
        Dim SubKey As RegistryKey

        Try
            Select Case hKey
                Case HKLM
                    SubKey = Registry.LocalMachine.OpenSubKey(KeyName, True)
                Case HKCU
                    SubKey = Registry.CurrentUser.OpenSubKey(KeyName, True)
                Case HKU
                    SubKey = Registry.Users.OpenSubKey(KeyName, True)
                Case HKCR
                    SubKey = Registry.ClassesRoot.OpenSubKey(KeyName, True)
                Case HKPD
                    SubKey = Registry.PerformanceData.OpenSubKey(KeyName, True)
                Case HKCC
                    SubKey = Registry.CurrentConfig.OpenSubKey(KeyName, True)
                Case HKDD
                    SubKey = Registry.DynData.OpenSubKey(KeyName, True)
            End Select

            If Not SubKey Is Nothing Then
                SubKey.DeleteValue(ValueName)
            End If

            ' Success is confirmed by reading the value back; a deleted value reads as Nothing and
            ' passes this comparison.
            If SubKey.GetValue(ValueName) = "" Then
                MCHELog("Deleted Registry Value: " + ValueName + " in " + KeyName)
                DeleteRegistryValue = True
            Else
                DeleteRegistryValue = False
            End If
        Catch ex As System.Exception
            ShowException(ex.Message, "rf.DeleteRegistryKey")
            DeleteRegistryValue = False
        Finally
            ' Runs on both success and failure, so the handle opened above is released even when
            ' DeleteValue throws.
            If Not SubKey Is Nothing Then SubKey.Close()
        End Try
    End Function

    ''' <summary>
    ''' Tests existence by opening the key read-only and closing it at once. An unrecognised root
    ''' number, a missing key and an access error all give False; only the access error is also
    ''' reported through ShowException.
    ''' </summary>
    Public Function CheckRegistryKey(ByVal hKey As Long, ByVal KeyName As String) As Boolean

        Dim SubKey As RegistryKey

        Try
            Select Case hKey
                Case HKLM
                    SubKey = Registry.LocalMachine.OpenSubKey(KeyName, False)
                Case HKCU
                    SubKey = Registry.CurrentUser.OpenSubKey(KeyName, False)
                Case HKU
                    SubKey = Registry.Users.OpenSubKey(KeyName, False)
                Case HKCR
                    SubKey = Registry.ClassesRoot.OpenSubKey(KeyName, False)
                Case HKPD
                    SubKey = Registry.PerformanceData.OpenSubKey(KeyName, False)
                Case HKCC
                    SubKey = Registry.CurrentConfig.OpenSubKey(KeyName, False)
                Case HKDD
                    SubKey = Registry.DynData.OpenSubKey(KeyName, False)
            End Select

            If Not SubKey Is Nothing Then
                SubKey.Close()
                Return (True)
            Else
                Return (False)
            End If
        Catch ex As System.Exception
            ShowException(ex.Message, "rf.DeleteRegistryKey")
            CheckRegistryKey = False
        End Try
    End Function

    ''' <summary>
    ''' CreateSubKey opens the key if it already exists and otherwise creates it along with any
    ''' missing parents, so True means the key is now present. Only five roots are handled; the
    ''' performance-data and dynamic-data numbers leave SubKey empty and give False. There is no
    ''' Try, so registry exceptions reach the caller.
    ''' </summary>
    Public Function CreateRegistryKey(ByVal hKey As Long, ByVal KeyName As String) As Boolean
        Dim SubKey As RegistryKey

        Select Case hKey
            Case HKLM
                SubKey = Registry.LocalMachine.CreateSubKey(KeyName)
            Case HKCU
                SubKey = Registry.CurrentUser.CreateSubKey(KeyName)
            Case HKCC
                SubKey = Registry.CurrentConfig.CreateSubKey(KeyName)
            Case HKCR
                SubKey = Registry.ClassesRoot.CreateSubKey(KeyName)
            Case HKU
                SubKey = Registry.Users.CreateSubKey(KeyName)
        End Select

        If Not SubKey Is Nothing Then
            CreateRegistryKey = True
            SubKey.Close()
        Else
            CreateRegistryKey = False
        End If
    End Function

    ''' <summary>
    ''' Returns the direct child key names as a 1-based VB Collection of strings. A key that cannot
    ''' be opened yields an empty collection, which the recursive deleters treat as a leaf. The key
    ''' is opened with write access, so an access failure throws to the caller instead of returning
    ''' empty.
    ''' </summary>
    Public Function EnumRegistryKeys(ByVal hKey As Long, ByVal KeyName As String) As Collection
        Dim SubKey As RegistryKey
        Dim colKeys As New Collection
        Dim keyCnt As Long
        Dim arrKeys As System.Array

        Select Case hKey
            Case HKEY_LOCAL_MACHINE
                SubKey = Registry.LocalMachine.OpenSubKey(KeyName, True)
            Case HKEY_CURRENT_USER
                SubKey = Registry.CurrentUser.OpenSubKey(KeyName, True)
            Case HKEY_USERS
                SubKey = Registry.Users.OpenSubKey(KeyName, True)
            Case HKEY_CLASSES_ROOT
                SubKey = Registry.ClassesRoot.OpenSubKey(KeyName, True)
            Case HKEY_PERFORMANCE_DATA
                SubKey = Registry.PerformanceData.OpenSubKey(KeyName, True)
            Case HKEY_CURRENT_CONFIG
                SubKey = Registry.CurrentConfig.OpenSubKey(KeyName, True)
            Case HKEY_DYN_DATA
                SubKey = Registry.DynData.OpenSubKey(KeyName, True)
        End Select

        If Not SubKey Is Nothing Then
            arrKeys = SubKey.GetSubKeyNames

            For keyCnt = 0 To arrKeys.Length - 1
                colKeys.Add(arrKeys(keyCnt))
            Next

            SubKey.Close()
        End If

        Return (colKeys)
    End Function

    ''' <summary>
    ''' Returns the value names of a key as a 1-based Collection. An empty KeyName returns an empty
    ''' collection without touching the registry, as does a key that cannot be opened.
    ''' </summary>
    Public Function EnumRegistryValues(ByVal hKey As Long, ByVal KeyName As String) As Collection
        Dim SubKey As RegistryKey
        Dim colKeys As New Collection

        If Len(KeyName) > 0 Then
            Dim keyCnt As Long
            Dim arrKeys As System.Array

            Select Case hKey
                Case HKEY_LOCAL_MACHINE
                    SubKey = Registry.LocalMachine.OpenSubKey(KeyName, True)
                Case HKEY_CURRENT_USER
                    SubKey = Registry.CurrentUser.OpenSubKey(KeyName, True)
                Case HKEY_USERS
                    SubKey = Registry.Users.OpenSubKey(KeyName, True)
                Case HKEY_CLASSES_ROOT
                    SubKey = Registry.ClassesRoot.OpenSubKey(KeyName, True)
                Case HKEY_PERFORMANCE_DATA
                    SubKey = Registry.PerformanceData.OpenSubKey(KeyName, True)
                Case HKEY_CURRENT_CONFIG
                    SubKey = Registry.CurrentConfig.OpenSubKey(KeyName, True)
                Case HKEY_DYN_DATA
                    SubKey = Registry.DynData.OpenSubKey(KeyName, True)
            End Select

            If SubKey Is Nothing Then Return (colKeys)

            arrKeys = SubKey.GetValueNames

            For keyCnt = 0 To arrKeys.Length - 1
                colKeys.Add(arrKeys(keyCnt))
            Next

            SubKey.Close()
        End If


        Return (colKeys)

    End Function

    ''' <summary>
    ''' Returns the stored object as .NET types it, for example an Integer for a DWORD value or a
    ''' String for a string value. DefaultValue is only returned, never written, despite being
    ''' passed ByRef.
    ''' </summary>
    Public Function GetRegistryValue(ByVal hKey As Long, ByVal KeyName As String, ByVal ValueName As String, Optional ByRef DefaultValue As Object = Nothing) As Object
        Dim SubKey As RegistryKey

        ' Reading has a side effect: a missing key is created first, so the OpenSubKey below finds
        ' it. After this, an absent value comes back as DefaultValue.
        If Not CheckRegistryKey(hKey, KeyName) Then CreateRegistryKey(hKey, KeyName)

        Dim ReturnValue As Object

        Select Case hKey
            Case HKEY_LOCAL_MACHINE
                SubKey = Registry.LocalMachine.OpenSubKey(KeyName, False)
            Case HKEY_CURRENT_USER
                SubKey = Registry.CurrentUser.OpenSubKey(KeyName, False)
            Case HKEY_USERS
                SubKey = Registry.Users.OpenSubKey(KeyName, False)
            Case HKEY_CLASSES_ROOT
                SubKey = Registry.ClassesRoot.OpenSubKey(KeyName, False)
            Case HKEY_PERFORMANCE_DATA
                SubKey = Registry.PerformanceData.OpenSubKey(KeyName, False)
            Case HKEY_CURRENT_CONFIG
                SubKey = Registry.CurrentConfig.OpenSubKey(KeyName, False)
            Case HKEY_DYN_DATA
                SubKey = Registry.DynData.OpenSubKey(KeyName, False)
        End Select

        ' The value is read a second time for the return, so a value changed between the two reads
        ' returns the newer data.
        If SubKey.GetValue(ValueName) Is Nothing Then
            ReturnValue = DefaultValue
        Else
            ReturnValue = SubKey.GetValue(ValueName)
        End If

        SubKey.Close()

        Return ReturnValue
    End Function

    ''' <summary>
    ''' Writes ValueName under KeyName, creating the key first if it is absent. When
    ''' CreateRegistryKey succeeds the method calls itself once, and the reopened key takes the
    ''' write branch; when creation fails, False ends the attempt, so roots that CreateRegistryKey
    ''' does not handle cannot recurse forever.
    ''' </summary>
    Public Function SetRegistryValue(ByVal hKey As Long, ByVal KeyName As String, ByVal ValueName As String, ByRef value As Object) As Boolean
        Dim SubKey As RegistryKey

        Select Case hKey
            Case HKEY_LOCAL_MACHINE
                SubKey = Registry.LocalMachine.OpenSubKey(KeyName, True)
            Case HKEY_CURRENT_USER
                SubKey = Registry.CurrentUser.OpenSubKey(KeyName, True)
            Case HKEY_USERS
                SubKey = Registry.Users.OpenSubKey(KeyName, True)
            Case HKEY_CLASSES_ROOT
                SubKey = Registry.ClassesRoot.OpenSubKey(KeyName, True)
            Case HKEY_PERFORMANCE_DATA
                SubKey = Registry.PerformanceData.OpenSubKey(KeyName, True)
            Case HKEY_CURRENT_CONFIG
                SubKey = Registry.CurrentConfig.OpenSubKey(KeyName, True)
            Case HKEY_DYN_DATA
                SubKey = Registry.DynData.OpenSubKey(KeyName, True)
        End Select

        If SubKey Is Nothing Then
            If CreateRegistryKey(hKey, KeyName) Then
                Return SetRegistryValue(hKey, KeyName, ValueName, value)
            Else
                Return False
            End If
        Else
            ' SetValue picks the registry type from the object: an Integer is stored as a DWORD, a
            ' String as a string, a String array as a multi-string and a Byte array as binary.
            SubKey.SetValue(ValueName, value)
            SubKey.Close()
            Return True
        End If
    End Function

End Module
