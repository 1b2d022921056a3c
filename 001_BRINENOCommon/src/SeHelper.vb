Public Class SEHelper
    'check to see if the model is an assembly and check if it is a weldment
    Public Shared Function fnIsWeldmentASM(ByVal objDoc As SolidEdgeFramework.SolidEdgeDocument) As Boolean
        ' AndAlso makes the cast to AssemblyDocument happen only for the two assembly types, so
        ' any other document type returns False without being cast.
        Return (objDoc.Type = SolidEdgeFramework.DocumentTypeConstants.igAssemblyDocument Or objDoc.Type = SolidEdgeFramework.DocumentTypeConstants.igSyncAssemblyDocument) AndAlso CType(objDoc, SolidEdgeAssembly.AssemblyDocument).WeldmentAssembly
    End Function
    Public Class SEFileFunctions
        'returns true if file is writable (not read-only).  Will unlock file if file is read-only
        Public Shared Function fnFileWritable(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, Optional ByVal bolUnlock As Boolean = False) As Boolean
            Dim strFileName As String = TrueFilename(objSeDoc)
            'if model matches file exactly and file exists
            If My.Computer.FileSystem.FileExists(strFileName) Then
                'if model is read-only and bolUnlock = true, open file in solid edge, remove read-only attribute and save
                If My.Computer.FileSystem.GetFileInfo(strFileName).IsReadOnly Then
                    If bolUnlock Then
                        Try
                            ' The read-only attribute is cleared on disk before the document flag
                            ' is changed and Save is called, so the save writes to a file that is
                            ' no longer marked read-only.
                            My.Computer.FileSystem.GetFileInfo(strFileName).IsReadOnly = False
                            objSeDoc.ReadOnly = False
                            objSeDoc.Save()
                            Return True
                        Catch ex As Exception
                            Return False
                        End Try
                    Else
                        Return False
                    End If
                Else
                    'model is not read-only
                    Return True
                End If
            End If
            'model filename does not exist
            Return False
        End Function

        'returns true if model does not have a document status.  If bolOverwriteStatus = true, then the status will be set to igStatusAvailable
        Public Shared Function fnSeStatusAvailable(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, Optional ByVal bolOverwriteStatus As Boolean = False) As Boolean
            'if model is available
            If objSeDoc.Status = SolidEdgeFramework.DocumentStatus.igStatusAvailable Then
                Return True
            End If
            'model is not available
            If bolOverwriteStatus Then
                ' Only InWork and InReview are reset to Available. Any other status is left
                ' unchanged and the method returns False.
                Select Case objSeDoc.Status
                    Case SolidEdgeFramework.DocumentStatus.igStatusInWork, SolidEdgeFramework.DocumentStatus.igStatusInReview
                        objSeDoc.Status = SolidEdgeFramework.DocumentStatus.igStatusAvailable
                        Return True
                    Case Else
                        Return False
                End Select
            Else
                Return False
            End If
        End Function

        ''' <summary>
        ''' Works on the file's property streams directly, with no open SolidEdgeDocument. Both
        ''' status properties are written and each is saved in turn. Any exception makes the method
        ''' return False; the property sets are closed either way.
        ''' </summary>
        Public Shared Function ResetSEFileStatusToAvailable(ByVal oFilename As String) As Boolean
            Dim odoc As New SolidEdgeFileProperties.PropertySets
            Try
                odoc.Open(oFilename)
                Dim odocextendedprops As SolidEdgeFileProperties.Properties
                Dim odocsummaryprops As SolidEdgeFileProperties.Properties
                Dim oProp As SolidEdgeFileProperties.Property
                odocextendedprops = odoc.Item("ExtendedSummaryInformation")
                oProp = odocextendedprops.PropertyByID(7)
                oProp.Value = SolidEdgeConstants.DocumentStatus.igStatusAvailable
                odoc.Save()

                odocsummaryprops = odoc.Item("SummaryInformation")
                oProp = odocsummaryprops.PropertyByID(19)
                oProp.Value = SolidEdgeConstants.DocumentStatus.igStatusAvailable
                odoc.Save()
                Return True
            Catch ex As Exception
                Return False
            Finally
                odoc.Close()
            End Try

        End Function
        ''' <summary>
        ''' Cuts FullName at the first "!" so the result is a path on disk; for example "C:\a.asm!x"
        ''' gives "C:\a.asm". A name without "!" is returned as is.
        ''' </summary>
        Public Shared Function TrueFilename(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument) As String
            Dim strFullName As String = objSeDoc.FullName
            If strFullName.Contains("!") Then
                Return strFullName.Remove(strFullName.IndexOf("!"))
            Else
                Return strFullName
            End If
        End Function
    End Class
    Public Class SEAppFunctions
        Public Shared Function fnSELogFilePath(ByRef objSEApplication As SolidEdgeFramework.Application) As String
            ' Only the text before the first dot of the version is kept, to match the registry key
            ' name "Version <major>".
            Dim strVersionKey As String = "Version " & objSEApplication.Version.ToString.Split("."c)(0)
            ' Registry.GetValue returns "" when the value is missing and Nothing when the key
            ' itself is missing.
            Return CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Unigraphics Solutions\Solid Edge\" & strVersionKey & "\Global", "LogFileDir", ""))
        End Function
        'overload to let me call it without unidentified application handle
        Public Shared Function fnSELogFilePath() As String
            Dim strVersionKey As String = SolidEdgeCommunity.SolidEdgeUtils.GetVersion.ToString
            ' The version text must contain a dot. Without one, IndexOf gives -1 and Remove
            ' throws.
            strVersionKey = strVersionKey.Remove(strVersionKey.IndexOf("."c))
            Return CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Unigraphics Solutions\Solid Edge\Version " & strVersionKey & "\Global", "LogFileDir", ""))
        End Function
        'This function to activate the SE Debug registry key that forces SE to recognize Windows File locking
        Public Shared Sub sbDebugRegKeyOn(ByRef objSEApplication As SolidEdgeFramework.Application)
            Dim strVersionKey As String = "Version " & objSEApplication.Version.ToString.Split("."c)(0)
            ' CreateSubKey opens the Debug key writable, and creates it first if it does not exist.
            Dim SEDebugKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.CreateSubKey("Software\Unigraphics Solutions\Solid Edge\" & strVersionKey & "\Debug")
            SEDebugKey.SetValue("DocMgmt_OverrideStatusCheckForFileAccess", 1, Microsoft.Win32.RegistryValueKind.DWord)
            SEDebugKey.Close()
        End Sub
        'This function to remove the SE Debug registry key that forces SE to recognize Windows File locking
        Public Shared Sub sbDebugRegKeyOff(ByRef objSEApplication As SolidEdgeFramework.Application)
            Dim strVersionKey As String = "Version " & objSEApplication.Version.ToString.Split("."c)(0)
            Dim SEDebugKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Unigraphics Solutions\Solid Edge\" & strVersionKey & "\Debug", True)
            ' DeleteValue throws if the value is absent, so this only succeeds after
            ' sbDebugRegKeyOn has set it.
            SEDebugKey.DeleteValue("DocMgmt_OverrideStatusCheckForFileAccess")
            SEDebugKey.Close()
        End Sub
    End Class
    Public Class SEPropFunctions
        'checks to see if a property has any data or no data
        Public Shared Function fnPropEmpty(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, ByVal strPropertySet As String, ByVal strProp As String) As Boolean
            Dim objPropertySets As SolidEdgeFramework.PropertySets = objSeDoc.Properties
            Dim objProperties As SolidEdgeFramework.Properties = objPropertySets.Item(strPropertySet)
            ' The property lookup and the Value read are guarded. A failing property set lookup
            ' above goes up to the caller.
            Try
                Dim objProperty As SolidEdgeFramework.Property = objProperties.Item(strProp)
                If CStr(objProperty.Value) = String.Empty Then
                    Return True
                Else
                    Return False
                End If
            Catch ex As InvalidCastException
                Console.WriteLine(ex.Message)
                Return True
            Catch ex As System.Runtime.InteropServices.COMException
                Console.WriteLine(ex.Message & ", " & ex.ErrorCode)
                ' &H8002000B is DISP_E_BADINDEX. In the Custom set, the missing property is
                ' created with an empty value so later reads find it. Every COM error still
                ' returns True.
                If (ex.ErrorCode = &H8002000B And strPropertySet = "Custom") Then
                    objProperties.Add(strProp, "")
                End If
                Return True
            End Try
        End Function

        'returns property string of a property that is to be read.  Adds property if it does not exist as long as the property set is custom
        Public Shared Function fnPropRead(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, ByVal strPropertySet As String, ByVal strProp As String) As String
            Dim objPropertySets As SolidEdgeFramework.PropertySets = objSeDoc.Properties
            Dim objProperties As SolidEdgeFramework.Properties = objPropertySets.Item(strPropertySet)
            Try
                Dim objProperty As SolidEdgeFramework.Property = objProperties.Item(strProp)
                Return objProperty.Value.ToString
            Catch ex As System.Runtime.InteropServices.COMException
                ' A missing Custom property is added and read as "". Any other COM error, or a
                ' missing property in any other set, is rethrown.
                If (ex.ErrorCode = &H8002000B And strPropertySet = "Custom") Then
                    'add property
                    objProperties.Add(strProp, String.Empty)
                    Return String.Empty
                Else
                    Throw ex
                End If
            End Try
        End Function

        'returns true if property value is equal to string value 
        Public Shared Function fnPropEqual(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, ByVal strPropertySet As String, ByVal strProp As String, ByVal strNewValue As String) As Boolean
            ' Through fnPropRead, this can add a missing Custom property as a side effect.
            If fnPropRead(objSeDoc, strPropertySet, strProp) = strNewValue Then
                Return True
            Else
                'return false if property values do not match
                Return False
            End If
        End Function

        '=======Property Functions using PropID=========
        'checks to see if a property has any data or no data
        Public Shared Function fnPropEmptyByID(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, ByVal strPropertySet As String, ByVal intPropID As Integer) As Boolean
            Dim objPropertySets As SolidEdgeFramework.PropertySets = Nothing
            Dim objProperties As SolidEdgeFramework.Properties = Nothing
            Dim objProperty As SolidEdgeFramework.Property = Nothing
            objPropertySets = objSeDoc.Properties
            objProperties = objPropertySets.Item(strPropertySet)
            objProperty = objProperties.PropertyByID(intPropID)
            ' There is no exception handling here, unlike fnPropEmpty. Lookup or read errors go up
            ' to the caller.
            If CStr(objProperty.Value) = String.Empty Then
                Return True
            Else
                Return False
            End If
        End Function

        'returns property string of a property that is to be read
        Public Shared Function fnPropReadByID(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, ByVal strPropertySet As String, ByVal intPropID As Integer) As String
            Dim objPropertySets As SolidEdgeFramework.PropertySets = Nothing
            Dim objProperties As SolidEdgeFramework.Properties = Nothing
            Dim objProperty As SolidEdgeFramework.Property = Nothing
            objPropertySets = objSeDoc.Properties
            objProperties = objPropertySets.Item(strPropertySet)
            objProperty = objProperties.PropertyByID(intPropID)
            ' Throws if the property value is Nothing.
            Return objProperty.Value.ToString
        End Function

        'returns true if property value is equal to string value 
        Public Shared Function fnPropEqualByID(ByRef objSeDoc As SolidEdgeFramework.SolidEdgeDocument, ByVal strPropertySet As String, ByVal intPropID As Integer, ByVal strNewValue As String) As Boolean
            If fnPropReadByID(objSeDoc, strPropertySet, intPropID) = strNewValue Then
                Return True
            Else
                'return false if property values do not match
                Return False
            End If
        End Function

    End Class
End Class
