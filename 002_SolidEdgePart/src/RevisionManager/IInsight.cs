/*
 * Declares the managed view of a dispatch-only COM interface through which client code runs
 * document-management operations against a collaboration server and a local cache. Each call is
 * routed by its DispId through IDispatch, and each method returns the raw HRESULT as an int
 * instead of throwing, so callers must test that value before using any out argument. Lists of
 * documents, folders, properties and messages cross the boundary as VARIANTs, most often next to a
 * separate count argument. The interface itself holds no state, so any session data lives in the
 * COM object behind it.
 */
namespace RevisionManager
{
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComImport with this Guid makes the runtime bind a COM object to this interface by its IID.
    /// InterfaceIsIDispatch sends every call through IDispatch::Invoke using the DispId, so the
    /// DispId values pick the target, not the order of the members. Changing a DispId sends calls
    /// to a different server method.
    /// </summary>
    [ComImport, Guid("B7FEABBF-8E2A-4FFB-B53B-20FBB7E0F6E2"), TypeLibType(TypeLibTypeFlags.FDispatchable), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface IInsight
    {
        /// <summary>
        /// PreserveSig keeps the HRESULT as the int result, so a failure comes back as a negative
        /// number rather than an exception. When the four Optional object arguments are omitted in
        /// C#, they are passed as Missing.Value, which marshals to a VARIANT marking the parameter
        /// as not supplied.
        /// </summary>
        [DispId(1), PreserveSig]
        int DownloadDocumentFromServer([In, MarshalAs(UnmanagedType.BStr)] string FileToDownLoadFromServer, [In] DocumentAccess FileAccessMode, [MarshalAs(UnmanagedType.BStr)] out string LocalPath, [In, Optional, MarshalAs(UnmanagedType.Struct)] object GetLatestDocuments, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ProcessIndirectDocuments, [In, Optional, MarshalAs(UnmanagedType.Struct)] object RevisionRuleOption, [In, Optional, MarshalAs(UnmanagedType.Struct)] object StopFileOpenIfRevisionRuleNotApplicable);
        /// <summary>
        /// The count and the VARIANT list travel separately and nothing on this side compares them,
        /// so a count of 3 with a two-element array is passed through unchanged.
        /// </summary>
        [DispId(2), PreserveSig]
        int ImportDocumentsToServer([In] int NumberOfDocumentsFoldersToImport, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsFoldersToImport, [In, MarshalAs(UnmanagedType.BStr)] string ImportLocation, [In] UploadType TypeOfUpload, [In] CheckInOptions CheckInOption);
        /// <summary>
        /// Takes only a count and a list, with no target location and no check-in option, unlike
        /// the import call above.
        /// </summary>
        [DispId(3), PreserveSig]
        int UploadDocumentsToServer([In] int NumberOfDocumentsToUpload, [In, MarshalAs(UnmanagedType.Struct)] object DocumentsToUpload);
        /// <summary>
        /// SetDocToReadOnly and OverWriteOption have no In attribute, but because they are by-value
        /// parameters they are still marshaled only into the call.
        /// </summary>
        [DispId(4), PreserveSig]
        int ExportDocumentsFromServer([In] int NumberOfDocumentsToExport, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsToExport, [In, MarshalAs(UnmanagedType.BStr)] string ExportToLocation, bool SetDocToReadOnly, OverWriteFilesOption OverWriteOption);
        /// <summary>
        /// The out count and out list report the subset the server deleted, apart from the
        /// requested count and list passed in.
        /// </summary>
        [DispId(5), PreserveSig]
        int DeleteDocumentsFromServer([In] int NumberOfDocumentsToBeDeleted, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsToBeDeleted, out int NumberOfSuccessfullyDeletedDocuments, [MarshalAs(UnmanagedType.Struct)] out object SuccessfullyDeletedDocuments);
        /// <summary>
        /// Takes three independent count and list pairs (properties, directories and documents) and
        /// returns one count and list. TypeOfSearch may be omitted.
        /// </summary>
        [DispId(6), PreserveSig]
        int FindWhereUsedOnServer([In] int NumberOfProperties, [In, MarshalAs(UnmanagedType.Struct)] object ListOfProperties, [In] int NumberOfSharePointDirectories, [In, MarshalAs(UnmanagedType.Struct)] object ListOfSharePointDirectories, [In] int NumberOfDocuments, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsForWhereUsed, out int NumberOfUserFiles, [MarshalAs(UnmanagedType.Struct)] out object DocumentsUsedByList, [In, Optional, MarshalAs(UnmanagedType.Struct)] object TypeOfSearch);
        [DispId(7), PreserveSig]
        int CheckOutDocumentsFromServer([In] int NumberOfDocumentsToCheckOutFromServer, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsToCheckOutFromServer);
        /// <summary>
        /// The trailing Optional VARIANT may be omitted, and the server then receives the
        /// not-supplied marker.
        /// </summary>
        [DispId(8), PreserveSig]
        int CheckInDocumentsToServer([In] int NumberOfDocumentsToCheckInToServer, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsToCheckInFromServer, [In, Optional, MarshalAs(UnmanagedType.Struct)] object FailIfDocumentsOpenInSolidEdge);
        [DispId(9), PreserveSig]
        int UndoCheckOutDocumentsFromServer([In] int NumberOfDocumentsToUndoCheckOutFromServer, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsToUndoCheckOutFromServer);
        /// <summary>
        /// A SAFEARRAY held in the returned VARIANT arrives in managed code as an array, so callers
        /// cast DocumentNamesOfRevisions before reading NumberOfRevisions entries.
        /// </summary>
        [DispId(10), PreserveSig]
        int ShowRevisionsForServerDocuments([In, MarshalAs(UnmanagedType.BStr)] string DocumentNameToShowRevisions, out int NumberOfRevisions, [MarshalAs(UnmanagedType.Struct)] out object DocumentNamesOfRevisions);
        [DispId(11), PreserveSig]
        int GetRevisedFrom([In, MarshalAs(UnmanagedType.BStr)] string RevisedDocumentName, [MarshalAs(UnmanagedType.BStr)] out string RevisedFromDocument);
        /// <summary>
        /// Takes the workspace URL together with user name, password and domain as four separate
        /// BSTRs. The cache call at DispId 17 takes only the URL.
        /// </summary>
        [DispId(12), PreserveSig]
        int SetInsightUserNamePassword([In, MarshalAs(UnmanagedType.BStr)] string WorkspaceUrl, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [In, MarshalAs(UnmanagedType.BStr)] string Password, [In, MarshalAs(UnmanagedType.BStr)] string DomainName);
        /// <summary>
        /// Returns one string and three lists, with NumberOfDocuments giving the count that goes
        /// with the document, message and severity lists.
        /// </summary>
        [DispId(13), PreserveSig]
        int GetLastInsightTransactionMessages([MarshalAs(UnmanagedType.BStr)] out string TransactionString, out int NumberOfDocuments, [MarshalAs(UnmanagedType.Struct)] out object ListofDocumentNamesWithPath, [MarshalAs(UnmanagedType.Struct)] out object ListofMessages, [MarshalAs(UnmanagedType.Struct)] out object ListofSeverityCodes);
        /// <summary>
        /// The list is ref rather than out, so the caller must assign the variable before the call
        /// (null is allowed), and the VARIANT passes both into and out of the server.
        /// </summary>
        [DispId(14), PreserveSig]
        int GetOutOfDateDocuments(out int NumberOfOutOfDateDocuments, [MarshalAs(UnmanagedType.Struct)] ref object ListOfOutOfDateDocuments);
        [DispId(15), PreserveSig]
        int ClearCache();
        /// <summary>
        /// The first count is an out parameter, so the caller receives it instead of supplying it.
        /// Only the list is passed in.
        /// </summary>
        [DispId(16), PreserveSig]
        int DeleteDocumentsFromCache(out int NumberOFDocumentsToBeDeletedFromCache, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsToBeDeletedFromCache, out int NumberOfNotDeletedDocuments, [MarshalAs(UnmanagedType.Struct)] out object ListOfNotDeletedDocuments);
        [DispId(17), PreserveSig]
        int PutUserNameAndPasswordIntoCache([In, MarshalAs(UnmanagedType.BStr)] string WorkspaceUrl);
        /// <summary>
        /// bCreateFlag is a VARIANT rather than a bool, so a value such as true is boxed into
        /// object before the call.
        /// </summary>
        [DispId(18), PreserveSig]
        int EnableDeveloperLog([In, MarshalAs(UnmanagedType.Struct)] object bCreateFlag);
        [DispId(19), PreserveSig]
        int SynchronizeDocumentsInCache([In] int NumberOfDocumentsToBeSynchronizedWithServer, [In, MarshalAs(UnmanagedType.Struct)] object ListOfDocumentsInCacheToBeSynchronized);
        [DispId(20), PreserveSig]
        int SynchronizeAllDocumentsInCache();
        [DispId(21), PreserveSig]
        int CheckInAllCheckedOutDocumentsInCache();
        /// <summary>
        /// Property values come back as one list with its own count. For 2 files and 3 property
        /// URIs, callers read numberOfPropertiesValues entries rather than assuming 6.
        /// </summary>
        [DispId(22), PreserveSig]
        int GetFilePropertiesFromServer([In] int NumberOfFilesToBeQueriedForProperties, [In, MarshalAs(UnmanagedType.Struct)] object FileUrlsList, [In] int NumberOfPropertiesTobeQueried, [In, MarshalAs(UnmanagedType.Struct)] object PropertyUrisList, out int numberOfPropertiesValues, [MarshalAs(UnmanagedType.Struct)] out object PropertyValueList);
        /// <summary>
        /// Only FileName and newstatus are required. The six Optional arguments form two groups,
        /// each of a count, a file list and a status list, and any of them may be omitted.
        /// </summary>
        [DispId(23), PreserveSig]
        int MoveDocumentsThroughWorkFlow([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] DocumentStatus newstatus, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NumberOfDraftFiles, [In, Optional, MarshalAs(UnmanagedType.Struct)] object draftFileList, [In, Optional, MarshalAs(UnmanagedType.Struct)] object draftFileStatusList, [In, Optional, MarshalAs(UnmanagedType.Struct)] object NumberOfRevisionFiles, [In, Optional, MarshalAs(UnmanagedType.Struct)] object revisionFileList, [In, Optional, MarshalAs(UnmanagedType.Struct)] object RevisionFileStatusList);
        /// <summary>
        /// Takes the same two required arguments as the call above but none of the draft or
        /// revision lists.
        /// </summary>
        [DispId(24), PreserveSig]
        int MoveAllDocumentsThroughWorkFlow([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] DocumentStatus newstatus);
        /// <summary>
        /// SPServerType is passed by reference with only the In attribute, and bProcessChecks is an
        /// Optional ref VARIANT.
        /// </summary>
        [DispId(25), PreserveSig]
        int GetSharePointServerType([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In] ref SPServerType SPServerType, [In, Optional, MarshalAs(UnmanagedType.Struct)] ref object bProcessChecks);
        /// <summary>
        /// The answer arrives in the out bool. The int result reports only whether the call itself
        /// succeeded, and the same split holds for the other out-bool queries below.
        /// </summary>
        [DispId(26), PreserveSig]
        int FileExists([In, MarshalAs(UnmanagedType.BStr)] string FileUrl, out bool bFileExists);
        /// <summary>
        /// Copy and revise take a FileName plus source and destination lists, while rename at
        /// DispId 28 takes only the two lists.
        /// </summary>
        [DispId(27), PreserveSig]
        int CopyFiles([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, MarshalAs(UnmanagedType.Struct)] object FilesToBeCopy, [In, MarshalAs(UnmanagedType.Struct)] object DestinationPathsOfCopiedFiles);
        [DispId(28), PreserveSig]
        int RenameFiles([In, MarshalAs(UnmanagedType.Struct)] object FilesToBeRenamed, [In, MarshalAs(UnmanagedType.Struct)] object DestinationPathsOfRenamedFiles);
        [DispId(29), PreserveSig]
        int ReviseFiles([In, MarshalAs(UnmanagedType.BStr)] string FileName, [In, MarshalAs(UnmanagedType.Struct)] object FilesToBeRevised, [In, MarshalAs(UnmanagedType.Struct)] object DestinationPathsOfRevisedFiles);
        [DispId(30), PreserveSig]
        int GetIndirectFiles([In, MarshalAs(UnmanagedType.BStr)] string FileName, [MarshalAs(UnmanagedType.Struct)] out object pIndirectFilesList);
        [DispId(31), PreserveSig]
        int CreateFolder([In] int numberOfFoldersToCreate, [In, MarshalAs(UnmanagedType.Struct)] object ListOfFoldersToCreate);
        /// <summary>
        /// Has the same shape as DeleteDocumentsFromServer: a count and list go in, and a count and
        /// list of deleted entries come out.
        /// </summary>
        [DispId(32), PreserveSig]
        int DeleteFolder([In] int NumberOfDocumentsToBeDeleted, [In, MarshalAs(UnmanagedType.Struct)] object listOfFilesToDelete, out int NumberOfSuccessfullyDeletedDocuments, [MarshalAs(UnmanagedType.Struct)] out object listOfFileSuccessfullyDeleted);
        [DispId(33), PreserveSig]
        int FolderExists([In, MarshalAs(UnmanagedType.BStr)] string bstrFolderName, out bool bFolderExists);
        [DispId(34), PreserveSig]
        int GetDirs([In, MarshalAs(UnmanagedType.BStr)] string ParentUrl, out int numberOfSubFoldersFound, [MarshalAs(UnmanagedType.Struct)] out object ListOfSubFoldersFound);
        /// <summary>
        /// FileFilter is Optional, and omitting it sends the not-supplied VARIANT.
        /// </summary>
        [DispId(35), PreserveSig]
        int GetFiles([In, MarshalAs(UnmanagedType.BStr)] string ParentUrl, out int numberOfFilesFound, [MarshalAs(UnmanagedType.Struct)] out object ListOfFilesFound, [In, Optional, MarshalAs(UnmanagedType.Struct)] object FileFilter);
        [DispId(36), PreserveSig]
        int DoesUserHaveAdminRights([In, MarshalAs(UnmanagedType.BStr)] string FileOrFolderUrl, [In, MarshalAs(UnmanagedType.BStr)] string UserName, out bool bUserHasAdminRights);
        [DispId(37), PreserveSig]
        int IsInsightSupported(out bool bInsightIsSupported);
        /// <summary>
        /// Returns both a flag and a user name string as out values.
        /// </summary>
        [DispId(38), PreserveSig]
        int IsFileCheckedOut([In, MarshalAs(UnmanagedType.BStr)] string FileUrl, out bool bFileIsCheckedOut, [MarshalAs(UnmanagedType.BStr)] out string UserName);
        /// <summary>
        /// The returned count is separate from the requested one, so callers size their reads of
        /// ListOfFilesContainingCachePaths by numberOfFilesReturned.
        /// </summary>
        [DispId(39), PreserveSig]
        int GetCachePath([In] int numberOfFilesToGetPathFor, [In, MarshalAs(UnmanagedType.Struct)] object ListOfFilePaths, out int numberOfFilesReturned, [MarshalAs(UnmanagedType.Struct)] out object ListOfFilesContainingCachePaths);
        [DispId(40), PreserveSig]
        int GetUserRole([In, MarshalAs(UnmanagedType.BStr)] string FileOrFolderUrl, [In, MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] out string UserRole);
        /// <summary>
        /// docState comes back as an untyped VARIANT, so the caller must cast it to whatever type
        /// the server stores.
        /// </summary>
        [DispId(41), PreserveSig]
        int GetDocState([In, MarshalAs(UnmanagedType.BStr)] string UrlToGetStateFor, [MarshalAs(UnmanagedType.Struct)] out object docState);
        [DispId(42), PreserveSig]
        int CheckSupport([In, MarshalAs(UnmanagedType.BStr)] string ServerUrl, out bool bSPSIsSupported);
        /// <summary>
        /// Rights come back as the InsightSPUserRights enum rather than as a VARIANT.
        /// </summary>
        [DispId(43), PreserveSig]
        int GetUserRights([In, MarshalAs(UnmanagedType.BStr)] string FileOrFolderUrl, out InsightSPUserRights UserRights);
        /// <summary>
        /// Takes a container file name like GetIndirectFiles but returns the result under a
        /// separate DispId as one VARIANT.
        /// </summary>
        [DispId(44), PreserveSig]
        int GetIndirectFilesTree([In, MarshalAs(UnmanagedType.BStr)] string containerFileName, [MarshalAs(UnmanagedType.Struct)] out object pIndirectFilesTree);
        [DispId(45), PreserveSig]
        int UsePathAsDefaultFolderMapPath([In, MarshalAs(UnmanagedType.BStr)] string TargetWorkspaceUrl);
        /// <summary>
        /// The remove and restore calls each take only a document library URL string.
        /// </summary>
        [DispId(46), PreserveSig]
        int RemoveAllFilesFromRecycleBin([In, MarshalAs(UnmanagedType.BStr)] string bstrDocLibUrl);
        [DispId(47), PreserveSig]
        int RestoreAllFilesFromRecycleBin([In, MarshalAs(UnmanagedType.BStr)] string bstrDocLibUrl);
        /// <summary>
        /// Shares DownloadDocumentFromServer's full parameter list and Optional handling. Only the
        /// DispId 48 decides which server method runs.
        /// </summary>
        [DispId(48), PreserveSig]
        int DownloadDocumentFromServerWithAllLinks([In, MarshalAs(UnmanagedType.BStr)] string FileToDownLoadFromServer, [In] DocumentAccess FileAccessMode, [MarshalAs(UnmanagedType.BStr)] out string LocalPath, [In, Optional, MarshalAs(UnmanagedType.Struct)] object GetLatestDocuments, [In, Optional, MarshalAs(UnmanagedType.Struct)] object ProcessIndirectDocuments, [In, Optional, MarshalAs(UnmanagedType.Struct)] object RevisionRuleOption, [In, Optional, MarshalAs(UnmanagedType.Struct)] object StopFileOpenIfRevisionRuleNotApplicable);
        [DispId(49), PreserveSig]
        int SetInsightATPRunning([In, MarshalAs(UnmanagedType.Struct)] object bRunningInsightATP);
        /// <summary>
        /// Passes three strings plus the same bRunningInsightATP VARIANT that SetInsightATPRunning
        /// takes alone.
        /// </summary>
        [DispId(50), PreserveSig]
        int SetInsightATPInfo([In, MarshalAs(UnmanagedType.BStr)] string bstrLevel1, [In, MarshalAs(UnmanagedType.BStr)] string bstrATPClassName, [In, MarshalAs(UnmanagedType.BStr)] string bstrATPName, [In, MarshalAs(UnmanagedType.Struct)] object bRunningInsightATP);
        /// <summary>
        /// Pairs a count and VARIANT list of documents with two strings, the input URL and
        /// bstrInputData.
        /// </summary>
        [DispId(51), PreserveSig]
        int ValidateDocsOnLCA([In, MarshalAs(UnmanagedType.BStr)] string bstrInputURL, [In] int numberOfDocumentstoValidate, [In, MarshalAs(UnmanagedType.Struct)] object varlistOfDocsToValidate, [In, MarshalAs(UnmanagedType.BStr)] string bstrInputData);
        [DispId(52), PreserveSig]
        int IsVersioningEnabledForTheInputDocLib([In, MarshalAs(UnmanagedType.BStr)] string docLibName, out bool pbIsVersioningOnForTheInputDocLib);
        [DispId(54), PreserveSig]
        int IsDocumentLibraryContainsRequiredProperty([In, MarshalAs(UnmanagedType.BStr)] string docLibName, out bool pbIsRequiredPropertyExist);
        [DispId(55), PreserveSig]
        int SetInsightOfflineMode([In, MarshalAs(UnmanagedType.Struct)] object bOfflineModeVal);
        [DispId(56), PreserveSig]
        int DisplayPropertyManagerDlg([In, MarshalAs(UnmanagedType.BStr)] string bstrFileName);
        /// <summary>
        /// valCookieDataToGet selects which item to read, and the result is always typed as
        /// RevisionRuleType.
        /// </summary>
        [DispId(57), PreserveSig]
        int GetCookieData([In, MarshalAs(UnmanagedType.BStr)] string bstrFileName, [In] CookieDataToGet valCookieDataToGet, out RevisionRuleType varRevisionRule);
        /// <summary>
        /// Unlike GetFilePropertiesFromServer, this targets one URL, with a count and parallel
        /// lists of property URIs and values going in and nothing coming out.
        /// </summary>
        [DispId(58), PreserveSig]
        int SetFilePropertiesOnServer([In, MarshalAs(UnmanagedType.BStr)] string bstrInputURL, [In] int NumberOfPropertiesToSet, [In, MarshalAs(UnmanagedType.Struct)] object PropertyUrIList, [In, MarshalAs(UnmanagedType.Struct)] object PropertyValueList);
        [DispId(59), PreserveSig]
        int ISDocumentParserEnabled([In, MarshalAs(UnmanagedType.BStr)] string bstrInputURL, out bool bDocParserEnabled);
    }
}
