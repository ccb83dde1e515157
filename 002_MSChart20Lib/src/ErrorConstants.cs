/*
 * Lists the numeric codes for chart and data-object error conditions, with each named member bound
 * to a fixed integer. The Vt-prefixed codes sit in blocks by hundreds, and the remaining members
 * use lower values. Matching should therefore use the named members or exact numbers rather than
 * position in the list.
 */
namespace MSChart20Lib {
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Enum ErrorConstants
    /// </summary>
    [Guid("ECB6C9A0-309B-11CF-93D5-0020AF99504A")]
    public enum ErrorConstants
    {
        
        /// <summary>
        /// VtOk is the only zero member, so a default-initialized ErrorConstants variable equals
        /// VtOk.
        /// </summary>
        VtOk = 0,
        
        /// <summary>
        /// Codes are numbered in blocks: 1000 with 1001–1004, then blocks starting at 1100, 1200,
        /// 1500 and 2000. For example, 1503 lies in the block opened by VtErrorDisplay at 1500.
        /// </summary>
        VtFail = 1000,
        
        VtErrorDeletingUsedObject = 1001,
        
        VtErrorDeletingDeletedObject = 1002,
        
        VtErrorCorruptData = 1003,
        
        VtErrorNotImplemented = 1004,
        
        VtErrorNoMemory = 1100,
        
        VtErrorInvalidArgument = 1101,
        
        VtErrorNotFound = 1102,
        
        VtErrorTooSmall = 1103,
        
        VtErrorInvalidRequest = 1104,
        
        VtErrorStreamIo = 1105,
        
        VtErrorUserIo = 1106,
        
        VtErrorCorruptArchive = 1107,
        
        VtErrorArchiveVersion = 1108,
        
        VtErrorArchiveTypeMismatch = 1109,
        
        VtErrorArchivePointerMismatch = 1110,
        
        VtErrorCannotOpenFile = 1111,
        
        VtErrorUnableToLoadString = 1112,
        
        VtErrorBufferTooSmall = 1113,
        
        VtErrorCopyingObject = 1114,
        
        VtErrorDuplicateObject = 1115,
        
        VtErrorActionCanceled = 1116,
        
        VtErrorInvalidIndex = 1117,
        
        VtErrorInvalidTypeConversion = 1118,
        
        VtErrorInvalidObject = 1119,
        
        VtErrorCreateWindow = 1120,
        
        VtErrorOSVersion = 1121,
        
        VtErrorLoadPicture = 1122,
        
        VtErrorInvalidSyntax = 1200,
        
        VtErrorIdentifierTooBig = 1201,
        
        VtErrorUnrecongizedFunction = 1202,
        
        VtErrorUnrecongizedSymbol = 1203,
        
        VtErrorUnexpectedEOS = 1204,
        
        VtErrorDuplicateSymbol = 1205,
        
        VtErrorDisplay = 1500,
        
        VtErrorInvalidFontName = 1501,
        
        VtErrorInvalidFont = 1502,
        
        VtErrorNoDisplayResources = 1503,
        
        VtErrorDefaultFontSubstituted = 1504,
        
        VtChError = 2000,
        
        VtChErrorInvalidHandle = 2001,
        
        VtChErrorNoData = 2002,
        
        VtChErrorInvalidSeriesNumber = 2003,
        
        VtChErrorInvalidAxis = 2004,
        
        VtChErrorRestrictedVersion = 2005,
        
        /// <summary>
        /// From here the values fall below 1000 and are not in ascending order (380, 394, 383, 5,
        /// and so on), so they lie outside every Vt block.
        /// </summary>
        InvalidPropertyValue = 380,
        
        GetNotSupported = 394,
        
        SetNotSupported = 383,
        
        InvalidProcedureCall = 5,
        
        InvalidObjectUse = 425,
        
        WrongClipboardFormat = 461,
        
        DataObjectLocked = 672,
        
        ExpectedAnArgument = 673,
        
        RecursiveOleDrag = 674,
        
        FormatNotByteArray = 675,
        
        DataNotSetForFormat = 676,
    }
}
