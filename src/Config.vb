''' <summary>
''' Holds the program's shared state as module-wide public fields: folder paths derived from the
''' executable's location, general settings, button and background images, and interface texts.
''' Paths are computed once as the module initialises, and each image field loads its file from the
''' gfx folder at that moment, so the order of declarations is part of the logic. Settings fields
''' carry no initial value and stay at their type defaults until other code assigns them. Text
''' fields start with English strings and, being public and writable, can be replaced at run time by
''' any caller.
''' </summary>
Module Config
    ''' <summary>
    ''' Every path below is built from this value, so it must stay declared first. Module fields
    ''' initialise top to bottom; if this line moved lower, DirGfx would be built from Nothing
    ''' and throw. CodeBase is a file:// URI, so its local path gives the exe's folder.
    ''' GetDirectoryName returns no trailing separator, so names are joined to it with
    ''' Path.Combine, which New Bitmap needs as it takes no backslashes on this system.
    ''' </summary>
    Public DirProgram As String = IO.Path.GetDirectoryName(New Uri(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath)
    ''' <summary>
    ''' Relies on DirProgram already being set above. For example, with the exe in \Program
    ''' Files\App this yields \Program Files\App\gfx. Every image field below is built from it, so
    ''' it must stay declared before them.
    ''' </summary>
    Public DirGfx As String = IO.Path.Combine(DirProgram, "gfx")
    ''' <summary>
    ''' Joined by plain concatenation instead of Path.Combine. The leading backslash supplies the
    ''' separator that GetDirectoryName leaves off, giving \Program Files\App\lang.txt for the
    ''' example above.
    ''' </summary>
    Public LangFile As String = DirProgram & "\lang.txt"
    ''' <summary>
    ''' The three output paths start as a lone backslash, the root of the file system, and keep that
    ''' value until something assigns them.
    ''' </summary>
    Public PathOutImm As String = "\"
    Public PathOutExe As String = "\"
    Public PathOutWav As String = "\"

    'Costanti
    Public MaxIcos As Integer = 30
    ''' <summary>
    ''' These limits are ordinary public fields rather than Const, so they get their values during
    ''' module initialisation and any code in the program can change them at run time.
    ''' </summary>
    Public MaxBottomIcos As Integer = 6

    'Impostazioni generali
    Public Scala As Byte
    ''' <summary>
    ''' No field from here down to WindowsBack has an initialiser. Until assigned, numbers read as
    ''' 0, Booleans as False, strings, fonts, arrays and bitmaps as Nothing, and colours as
    ''' Color.Empty. Code that reads them first gets those defaults, and dereferencing one of the
    ''' object fields throws.
    ''' </summary>
    Public TopFont As Drawing.Font
    Public Debug As Boolean
    Public PathWallP As String
    Public PathWallL As String
    Public WallFitP As Boolean
    Public WallFitL As Boolean
    Public BackCol As Color
    Public ColorNameIcos As Color
    Public ShadowNameIcos As Color
    Public ColorTopBar As Color
    Public ColorTextTop As Color
    ''' <summary>
    ''' Both transparency values are plain Integers with no range enforced here, so any value a
    ''' caller assigns is kept as given.
    ''' </summary>
    Public TopBarTransp As Integer
    Public BottomBarTransp As Integer
    Public FadeInOut As Boolean
    Public FadeSlides As Boolean
    Public NPages As Integer
    ''' <summary>
    ''' An array reference that stays Nothing until assigned, so indexing it before then throws.
    ''' Nothing in this module ties its length to NPages.
    ''' </summary>
    Public NIcosPage As Integer()
    Public ViewWelcome As Boolean
    Public Animation As String
    Public ShowNameIcos As Boolean
    Public StartSound As String
    Public DimAltIco As Integer
    Public DimLargIco As Integer
    Public WinStartup As Boolean
    Public VelSlide As Integer
    Public VisDay As Boolean
    Public VisNDay As Boolean
    Public GestMinimize As Boolean
    Public GestSettings As Boolean
    Public RequestExit As Boolean
    Public PushIcons As Boolean
    Public ViewNumCalls As Boolean
    Public ViewNumSMS As Boolean
    Public ViewNumMMS As Boolean
    Public ViewNumEmail As Boolean
    Public ViewNumVoiceMail As Boolean
    Public ViewNumTasks As Boolean
    Public ViewNumCalend As Boolean
    Public CalendarDays As Integer
    Public NumIcoP As Integer
    Public NumIcoL As Integer
    Public NumIcoBottom As Integer
    Public TopBarSettings As Boolean
    Public WindowsBack As Bitmap

    ''' <summary>
    ''' Unlike the fixed images below, the two settings bitmaps are not loaded here and stay Nothing
    ''' until assigned.
    ''' </summary>
    Public BmpSettings As Bitmap
    Public BmpSettings2 As Bitmap
    ''' <summary>
    ''' Each of these images is decoded from the gfx folder while the module initialises, which
    ''' happens on first use of any Config member. If a file is missing or unreadable, the
    ''' constructor throws inside the type initialiser and .NET reports a
    ''' TypeInitializationException. Every later access to Config then fails the same way for the
    ''' rest of the run.
    ''' </summary>
    Public Ok As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "ok.bmp"))
    Public Ok_Push As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "ok_push.bmp"))
    Public Save As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "save.bmp"))
    Public Save_Push As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "save_push.bmp"))
    Public Cancel As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "cancel.bmp"))
    Public Cancel_Push As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "cancel_push.bmp"))
    ''' <summary>
    ''' Only the brush holds the loaded bitmap. Filling a shape with BackSet tiles the image by
    ''' default, with the tiles aligned to the drawing surface's origin rather than the shape's.
    ''' </summary>
    Public BackSet As TextureBrush = New TextureBrush(New Bitmap(IO.Path.Combine(DirGfx, "BackSettings.bmp")))
    Public Browse As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "browse.bmp"))
    Public Delete As Bitmap = New Bitmap(IO.Path.Combine(DirGfx, "delete.bmp"))
    ''' <summary>
    ''' From here to the end, every field is a display text with an English default. They are
    ''' fields, not constants, so assigning a new value changes what any later reader shows without
    ''' touching the code that reads it.
    ''' </summary>
    Public Menu_AddNewIcon As String = "Add new icon"
    Public Menu_OpenSettings As String = "Open settings"
    Public Menu_PhoneStatus As String = "Phone status"
    Public Menu_LineStrenght As String = "Line strenght"
    Public Menu_Operator As String = "Operator"
    Public Menu_Alarm As String = "Alarm"
    Public Menu_Connections As String = "Connections"
    Public Menu_WiFi As String = "WiFi"
    Public Menu_Bluetooth As String = "Bluetooth"
    Public Menu_Speaker As String = "Speaker"
    Public Menu_Battery As String = "Battery"
    Public Menu_SystemInfo As String = "System info"
    Public Menu_Themes As String = "Themes"
    Public Menu_Load As String = "Load"
    Public Menu_Save As String = "Save"
    Public Menu_DefaultSettings As String = "Default settings"
    Public Menu_Welcome As String = "View welcome animation"
    Public Menu_Donation As String = "Make a donation"
    Public Menu_Website As String = "Go to my website"
    Public Menu_About As String = "About"
    Public Menu_Minimize As String = "Minimize"
    Public Menu_Exit As String = "Exit"
    Public Menu_Edit As String = "Edit"
    Public Menu_Copy As String = "Copy"
    Public Menu_Paste As String = "Paste here"
    Public Menu_Swap As String = "Swap"
    Public Menu_SwapHere As String = "Swap here"
    Public Menu_Reset As String = "Reset"
    Public Menu_Delete As String = "Delete"
    ''' <summary>
    ''' Message and Title texts are mostly full sentences or captions. Title_For and the
    ''' Title_ForPort, Title_ForLand and Title_ForStartUp variants are short fragments rather than
    ''' complete captions.
    ''' </summary>
    Public Message_RequestConfirm As String = "Request confirm"
    Public Message_Error As String = "Error"
    Public Message_CloseiFonz As String = "Close iFonz?"
    Public Title_SaveTheme As String = "Theme Save"
    Public Message_SavedTheme As String = "Theme saved succesfully"
    Public Title_LoadTheme As String = "Theme Load"
    Public Message_LoadTheme As String = "Are you sure to load these new theme settings?"
    Public Message_ResetTheme As String = "Are you sure to reset the default settings?"
    Public Message_PasteHere As String = "Are you sure you want to paste here"
    Public Message_PasteHereError As String = "You can't swap because the original icon changed!"
    Public Message_ResetIcon As String = "Are you sure you want to reset to default"
    Public Message_DeleteIcon As String = "Are you sure you want to delete"
    Public Message_StartProgramError As String = "File not exist! Check icon settings!"
    Public Message_OverwriteFile As String = "The selected file already exist! You want overwrite it?"
    Public Title_SearchFile As String = "Search a file"
    Public Color_Red As String = "Red"
    Public Color_Green As String = "Green"
    Public Color_Blue As String = "Blue"
    Public Title_PickColor As String = "Pick a color"
    Public Message_FileNotFound As String = "File not found or missed!"
    Public Title_IconSettings As String = "Icon Settings"
    Public Message_IconFile As String = "The icon file not exist! Check icon image file!"
    Public Message_IconPushFile As String = "The icon push file not exist! Check icon push image file!"
    Public Message_LoadFile As String = "The file to load not exist! Check the file!"
    Public Title_SearchIcon As String = "Search icon"
    Public Title_For As String = "for"
    Public Title_ChooseContact As String = "Choose a contact"
    Public Message_ChangeIconName As String = "Change the icon name with the selected contact name?"
    Public Message_UseMobileN As String = "Use Mobile Telephone Number"
    Public Message_UseHomeN As String = "Use Home Telephone Number"
    Public Message_UseSecondN As String = "Use Second Home Telephone Number"
    Public Message_UseBusinessN As String = "Use Business Telephone Number"
    Public Message_UseSecondBusinessN As String = "Use Second Business Telephone Number"
    Public Message_UseCompanyN As String = "Use Company Telephone Number"
    Public Message_UseCarN As String = "Use Car Telephone Number"
    Public Message_UseRadioN As String = "Use Radio Telephone Number"
    Public Message_ChangeIconFileName As String = "Change the icon name with the selected file name?"
    Public Message_ChangeIconImage As String = "Change the icon image with the icon file?"
    ''' <summary>
    ''' Label texts hold the captions for individual controls. The suffix after the underscore
    ''' repeats the control's name, so renaming a control does not rename its caption field.
    ''' </summary>
    Public Label_Name As String = "Name"
    Public Label_Icon As String = "Icon"
    Public Label_IconP As String = "Icon push"
    Public Label_File As String = "File"
    Public Label_TelN As String = "Tel. N°"
    Public Label_Param As String = "Parameters"
    Public Label_IconType As String = "Icon type"
    Public Message_PortWall As String = "The portrait wallpaper file not exist! Check image file!"
    Public Message_LandWall As String = "The landscape wallpaper file not exist! Check image file!"
    Public Message_StartSound As String = "The start sound file not exist! Check image file!"
    Public Message_ConfirmSave As String = "Are you sure you want to save these settings?"
    Public Title_SearchImage As String = "Search image"
    Public Title_ForPort As String = "for Portrait"
    Public Title_ForLand As String = "for Landscape"
    Public Title_SearchSound As String = "Search sound"
    Public Title_ForStartUp As String = "for Startup"
    Public Title_Settings As String = "Settings"
    Public Label_lblBackground As String = "Background"
    Public Label_lblPortrait As String = "Portrait"
    Public Label_chkFitScreenP As String = "Fit screen Portrait"
    Public Label_lblLandscape As String = "Landscape"
    Public Label_chkFitScreenL As String = "Fit screen Landscape"
    Public Label_btnBackColor As String = "Backcolor"
    Public Label_lblBars As String = "Top and Bottom bar"
    Public Label_btnTopBarCol As String = "Top bar"
    Public Label_btnTopTextCol As String = "Top text"
    Public Label_lblTopTransp As String = "Top bar transp."
    Public Label_lblBottomTransp As String = "Bottom bar transp."
    Public Label_chkTopBarSettings As String = "Top bar same as settings"
    Public Label_lblIcons As String = "Icons"
    Public Label_lblWidth As String = "Width"
    Public Label_lblHeight As String = "Height"
    Public Label_chkShowIcoNames As String = "Show icons name"
    Public Label_btnIcosColor As String = "Text"
    Public Label_btnShadow As String = "Shadow"
    Public Label_chkIconPushed As String = "Show icons pushed"
    Public Label_chkVisDay As String = "Show calendar day name"
    Public Label_chkVisNDay As String = "Show calendar day N°"
    Public Label_lblIconsRowP As String = "Icons for row in Portrait"
    Public Label_lblIconsRowL As String = "Icons for row in Landscape"
    Public Label_lblNIconsBottom As String = "N° Icons in Bottom bar"
    Public Label_lblPages As String = "Pages"
    Public Label_lblTotlaNPages As String = "Total Number of pages"
    Public Label_lblSelectPage As String = "Select page"
    Public Label_lblIconsXPage As String = "N° icons x page selected"
    Public Label_lblGestures As String = "Moves Gestures"
    Public Label_chkGestMinimize As String = "Activate Minimize (Up -> Down)"
    Public Label_chkGestSettings As String = "Open Settings (Right -> Left)"
    Public Label_lblNotifications As String = "Notifications"
    Public Label_chkCalls As String = "Lost calls"
    Public Label_chkSMS As String = "SMS"
    Public Label_chkMMS As String = "MMS"
    Public Label_chkEmail As String = "E-mail"
    Public Label_chkVoiceMail As String = "Voice mail"
    Public Label_chkTasks As String = "Tasks"
    Public Label_chkCalend As String = "Appointments from calendar"
    Public Label_lblDaysCalendar As String = "Days for appointments"
    Public Label_lblVarOptions As String = "Various Options"
    Public Label_chkWinStartup As String = "Start with Windows"
    Public Label_lblStartSound As String = "Start sound"
    Public Label_chkViewWelcome As String = "Welcome animation on start"
    Public Label_chkRequestExit As String = "Request confirm on exit"
    Public Label_chkFadeInOut As String = "Fade In and Out"
    Public Label_lblAnimation As String = "Animation"
    Public Label_chkFadeSlides As String = "Fade slides"
    Public Label_lblSpeedSlide As String = "Speed slide"
    ''' <summary>
    ''' Weekday abbreviations are declared in Sunday-first order. This is the same order as the .NET
    ''' DayOfWeek values, Sunday = 0 to Saturday = 6, although nothing in this module maps one to
    ''' the other.
    ''' </summary>
    Public Cal_Sun As String = "SUN"
    Public Cal_Mon As String = "MON"
    Public Cal_Tue As String = "TUE"
    Public Cal_Wed As String = "WED"
    Public Cal_Thu As String = "THU"
    Public Cal_Fri As String = "FRI"
    Public Cal_Sat As String = "SAT"

End Module
