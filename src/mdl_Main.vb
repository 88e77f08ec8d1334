Option Explicit On
Option Strict On
Option Infer Off
Imports System.Runtime.InteropServices
Module mdl_Main
    ' Version Number for the whole Program
    Public strVerString As String = "NGS-GPX v" & _
        Reflection.Assembly.GetExecutingAssembly().GetName().Version.Major.ToString & "." & _
        Reflection.Assembly.GetExecutingAssembly().GetName().Version.Minor.ToString & "." & _
        Reflection.Assembly.GetExecutingAssembly().GetName().Version.Build.ToString & "b" & _
        Reflection.Assembly.GetExecutingAssembly().GetName().Version.Revision

    ' Declare main Form window variables
    Public WithEvents FormControl As frm_Control
    Public WithEvents FormSettings As frm_Settings
    Public WithEvents FormStatus As frm_Status

    ' Collection to save the marked Found text
    Public PID_Found As New Collection
    Public PID_Sheet As New Collection

    ' Global declaration of the GPX Object
    Public GPXMain As New GPX

    ' Collection of Private Fonts
    Public fntSegoe As Drawing.Text.PrivateFontCollection
    Public fntSegoeB As Drawing.Text.PrivateFontCollection
    Public fntSegoeI As Drawing.Text.PrivateFontCollection
    Public fntSegoeBI As Drawing.Text.PrivateFontCollection

#Region "Database Extraction Constants"
    ''' <summary>
    ''' A PID is exactly two letters followed by four digits, for example "AB1234"; the anchors
    ''' reject longer strings.
    ''' </summary>
    Public Const strPIDEx As String = "^[A-Za-z][A-Za-z][0-9][0-9][0-9][0-9]$"
    Public Const strDateFmt As String = "yyyy-MM-ddTHH:mm:sszzz"       ' ISO 8601 Date/Time String to Accept

#End Region

    ' Datasheet Database Catalog
    Public dbDatasheets As New ADOX.Catalog

#Region "Found Status Enumeration"
    Public Enum FoundStatus As Integer
        Found = 0
        NotFound = 1
        Destroyed = 2
        Other = 3
    End Enum
#End Region

    ' Main Routine
    <STAThread()> _
    Public Sub main()
        ' Add the ErrorHandler Function to process unhandled exceptions
        Dim currentDomain As AppDomain = AppDomain.CurrentDomain
        ' Both handlers are registered before fonts or forms are loaded, so failures there are
        ' logged too.
        AddHandler currentDomain.UnhandledException, AddressOf UnHandException
        ' Add the ErrorHandler Function to process thread exceptions
        AddHandler Application.ThreadException, AddressOf ThreadUnHandException

        ' Set the Visual Styles to On
        If My.Settings.pgmVisualStyles = True Then
            ' Visual styles take effect only if enabled before the first window is created.
            Application.VisualStyleState = Windows.Forms.VisualStyles.VisualStyleState.ClientAndNonClientAreasEnabled
            Application.EnableVisualStyles()
        End If

        ' Try to Load the Segoe UI Font
        fntSegoe = GetFont(New String() {"res_fonSegoeUI.TTF"})
        fntSegoeB = GetFont(New String() {"res_fonSegoeUI_B.TTF"})
        fntSegoeI = GetFont(New String() {"res_fonSegoeUI_I.TTF"})
        fntSegoeBI = GetFont(New String() {"res_fonSegoeUI_BI.TTF"})

        ' Initialize windows objects
        FormControl = New frm_Control
        FormSettings = New frm_Settings
        FormStatus = New frm_Status

        ' With no arguments the tool runs interactively; with any arguments it runs batch mode and
        ' uses only the first one.
        If My.Application.CommandLineArgs.Count = 0 Then
            ' Run the main application loop
            Application.Run(FormControl)
        Else
            ' Else Run in Batch Mode
            ProcessBatchMode()
        End If

    End Sub
    Private Sub ProcessBatchMode()
        ' This routine runs when the program is called with a command line argument
        ' This argument will be for the filename of the ngs file to process (drag-n-drop)
        If System.IO.File.Exists(My.Application.CommandLineArgs(0)) Then
            ' Batch mode fills the hidden control form's fields and runs the status form as the
            ' main window.
            FormControl.txbInput.Text = My.Application.CommandLineArgs(0)
            FormControl.txbOutput.Text = FormControl.GenerateOutputFilename(My.Application.CommandLineArgs(0))
            Application.Run(FormStatus)
        Else
            ' Otherwise throw an error message
            MsgBox("Error: The file specified cannot be opened.", MsgBoxStyle.Critical, "NGS»GPX - Error")
        End If
    End Sub

#Region "Private Font Collection and Font Control Routines"
    ''' <summary>
    ''' Each name is looked up as the assembly name, a dot, then the name. All fonts go into one
    ''' returned collection.
    ''' </summary>
    Public Function GetFont(ByVal FontResource() As String) As Drawing.Text.PrivateFontCollection
        ' Load the Font from within the Binary Resource
        Dim asmName As String = Reflection.Assembly.GetExecutingAssembly().GetName().Name
        Dim fstream As System.IO.Stream
        Dim i As Integer
        Dim fontProvider As New Drawing.Text.PrivateFontCollection

        For i = 0 To FontResource.GetUpperBound(0)
            ' GetManifestResourceStream returns Nothing for an unknown name, and the next line
            ' then throws.
            fstream = System.Reflection.Assembly.GetExecutingAssembly.GetManifestResourceStream(asmName & "." & FontResource(i))
            Dim fontBytes(CInt(fstream.Length)) As Byte
            fstream.Read(fontBytes, 0, CInt(fstream.Length))
            fstream.Close()

            'Get Pointer to unmanaged memory
            'this is necessary because the private font collection is
            'just a wrapper for GDI+ fonts. It reads this memory for as long as it lives,
            'the life of the program, so the memory is never freed.
            Dim pointerToFont As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(GetType(Byte)) * fontBytes.Length)
            Marshal.Copy(fontBytes, 0, pointerToFont, fontBytes.Length)
            fontProvider.AddMemoryFont(pointerToFont, fontBytes.Length)

            ' Register the font resource with GDI as well
            Dim cFonts As Integer = 1
            ' cFonts is passed ByRef and receives the number of fonts added; it is not read
            ' afterwards.
            AddFontMemResourceEx(pointerToFont, fontBytes.Length, 0, cFonts)
        Next

        Return fontProvider
    End Function
    ''' <summary>
    ''' Recursively gives every child control the embedded Segoe UI face that matches its bold and
    ''' italic state, keeping size, style and unit. inCtrl's own font is not changed.
    ''' </summary>
    Friend Sub ChangeFont(ByVal inCtrl As Control)
        ' Declare the private font
        Dim fnt As Drawing.Text.PrivateFontCollection
        For Each ctrl As Control In inCtrl.Controls
            fnt = fntSegoe
            If ctrl.Font.Bold AndAlso ctrl.Font.Italic Then
                fnt = mdl_Main.fntSegoeBI
            ElseIf ctrl.Font.Bold Then
                fnt = mdl_Main.fntSegoeB
            ElseIf ctrl.Font.Italic Then
                fnt = mdl_Main.fntSegoeI
            End If

            ' Families(0) requires each collection to have loaded at least one font. The font is made
            ' from the family's name: libgdiplus cannot measure a Font made from a private family.
            ctrl.Font = New Drawing.Font(fnt.Families(0).Name, ctrl.Font.Size, ctrl.Font.Style, ctrl.Font.Unit)

            If ctrl.Controls.Count > 0 Then
                ChangeFont(ctrl)
            End If
        Next
    End Sub

    ' To register a font at runtime:
    ' True Type 1
    <DllImport("Gdi32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> Private Function AddFontMemResourceEx(ByVal pbFont As IntPtr, ByVal cbFont As Integer, ByVal pdv As Integer, ByRef pcFonts As Integer) As IntPtr
    End Function
#End Region

End Module
