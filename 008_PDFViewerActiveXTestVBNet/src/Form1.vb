Imports System.IO
Imports AxPDFXCviewAxLib
Imports System.Diagnostics
Imports System.Security.Permissions
Imports System
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AxCoPDFXCview1 As AxPDFXCviewAxLib.AxCoPDFXCview
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents cb_Modified As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents ch_title As System.Windows.Forms.ColumnHeader

    'data
    Private lvwColumnSorter As ListViewColumnSorter
    'flags of the viewer's property and verb calls: 4 gives values as text, 2 opens without UI
    Private Const gc_nFlushCacheNormal As Integer = 0
    Private Const gc_nNoFlushDoc As Integer = 4
    Private Const gc_nNoFlushBars As Integer = 2
    Private m_bSkipNotifications As Boolean = False
    Private ProcessOnParamChanged As Boolean = True


    'Describes each of available pages layout
    Private aPagesLayoutInfoName() As String = {"Single Page", "Continuous", "Continuous-Facing", "Facing"}
    ''' <summary>
    ''' Pairs with aPagesLayoutInfoName by position. Both arrays must keep the same length and
    ''' order. Here the Name array holds the display labels and this Value array holds the
    ''' spaceless tokens, for example "Single Page" at index 0 pairs with "SinglePage".
    ''' </summary>
    Private aPagesLayoutInfoValue() As String = {"SinglePage", "Continuous", "Continuous-Facing", "Facing"}

    'Describes each of available zoom modes
    Private aPagesZoomValue() As String = {"6400%", "3200%", "2400%", "1600%", "800%", "400%", "200%", "100%", "50%", "25%", "12,5%", "8,33%", "Actual Size", "Fit Page", "Fit Width"}
    ''' <summary>
    ''' The naming is the reverse of the layout arrays. Here aPagesZoomValue holds the display
    ''' labels and this Name array holds the tokens, for example "Fit Page" pairs with "FitPage"
    ''' at index 13. Both have 15 entries, and the percentages are identical in both, including
    ''' the comma in "12,5%" and "8,33%". Any edit must be made in both arrays at the same
    ''' index.
    ''' </summary>
    Private aPagesZoomName() As String = {"6400%", "3200%", "2400%", "1600%", "800%", "400%", "200%", "100%", "50%", "25%", "12,5%", "8,33%", "ActualSize", "FitPage", "FitWidth"}

    'Describes each of available image file types
    Private aImageTypeValue() As String = {"BMP - Windows Bitmap", "PNG - Portable Network Graphic", _
                                           "GIF - Compuserve GIF", "PBM - Portable Bitmap", "PGM - Portable Graymap", _
                                           "PPM - Portable Pixelmap", "JBIG2 - Joint Bi-level Image experts Group v2", "JPEG2000 - JPEG 2000", _
                                           "JPEG - Joint Photographic Experts Group", "WBMP - Wireless Mono Bitmap", _
                                           "JNG - JPEG Network Graphic", "PCX - PC Paintbrush File Format", "DCX - Multipage PCX", _
                                           "TGA - Truevision Targa", "TIFF - Tag Image File Format"}
    ''' <summary>
    ''' Pairs with aImageTypeValue by position, 15 entries each. Index 0 is "BMP" here and "BMP
    ''' - Windows Bitmap" there. Inserting a format in one array but not the other shifts every
    ''' later pairing.
    ''' </summary>
    Private aImageTypeName() As String = {"BMP", "PNG", "GIF", "PBM", "PGM", "PPM", "JBIG2", "JPEG2000", "JPEG", "WBMP", "JNG", "PCX", "DCX", "TGA", "TIFF"}

    'Describes each of available export modes
    Private aExportModeValue() As String = {"Place all pages to one multi-paged image file", "Place each page range to different multi-paged image file", "Place each page to different image file"}
    ''' <summary>
    ''' Pairs with aExportModeValue by position, three entries each. Index 2, "EachToOneImage",
    ''' matches "Place each page to different image file".
    ''' </summary>
    Private aExportModeName() As String = {"AllToOneMultiImage", "EachRangeToOneMultiImage", "EachToOneImage"}

    'Describes each of available languages
    Private aLangName() As String = {"Use User's Regional Settings", "Use Default Application's Language", "German (Standard)", "French (Standard)", "Romanian", "Spanish (Modern Sort)", "Chinese (Taiwan)", "Chinese (PRC)", "Russian"}
    ''' <summary>
    ''' Pairs with aLangName by position, nine entries each. 0 and -1 go with the two "Use ..."
    ''' entries and are not locale identifiers. The rest are Windows locale identifiers for the
    ''' names at the same index, for example 1031 for German (Standard) at index 2 and 1049 for
    ''' Russian at index 8.
    ''' </summary>
    Private aLangValue() As Integer = {0, -1, 1031, 1036, 1048, 3082, 1028, 2052, 1049}


    Private g_nActiveDocID As Integer
    Private g_bActiveDocChanged As Boolean

    'tracks whether user document processing event handler was running   
    'before a command was executed to determine its state to be 
    'restored later when a command is completed.
    Private processingDoc As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
