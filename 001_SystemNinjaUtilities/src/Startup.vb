''' <summary>
''' Maps a startup item identifier to a fixed, human-readable description and removal advice, and
''' returns a catch-all string when nothing matches. One method does all the work through a single
''' ordered chain of string tests. The class holds no state, so calls are independent and may come
''' in any order. Identifiers fall into groups: full paths of scheduled tasks under the System32
''' task folder, shortcut file names ending in .lnk, full paths of .job files in the legacy Windows
''' task folder, and bare entry names with no path or extension.
''' </summary>
Public Class Startup
    ''' <summary>
    ''' request must be the identifier exactly as the caller found it. No trimming or path
    ''' normalisation is done here, so a path on a drive other than C: or one with stray whitespace
    ''' falls through to the default text.
    ''' </summary>
    Public Function GetDetails(ByVal request As String) As String
        ' Select Case True evaluates each Case expression from top to bottom and returns on the
        ' first one that is True. List order therefore decides the result whenever two tests can
        ' match the same input, and the earliest Case for a given identifier always supplies its
        ' text.
        Select Case True
            ' Exact comparisons need the whole path, drive letter included. For example,
            ' "C:\Windows\System32\Tasks\Clean System Memory" matches, but the same path with a
            ' trailing backslash does not.
            Case request = "C:\Windows\System32\Tasks\Clean System Memory"
                Return "Allows CleanMem to periodically free memory. Essential for CleanMem to function."
            Case request = "C:\Windows\System32\Tasks\Scheduled Update for Ask Toolbar"
                Return "Allows the Ask toolbar to automatically update itself. Removal of toolbar is recommended."
            Case request = "C:\Windows\System32\Tasks\RMSmartUpdate"
                Return "Automatically checks for updates for Registry Mechanic."
            Case request = "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe"
                Return "Handles auto launching for software associated with Microsoft Mouse/Keyboard hardware."
            Case request = "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe"
                Return "Handles auto launching for software associated with Microsoft Mouse/Keyboard hardware."
            ' StartsWith covers every task whose name begins with the given text, whatever follows
            ' the prefix. With a string argument it compares case-sensitively and
            ' culture-sensitively. If request is Nothing, the earlier = tests treat it as an empty
            ' string and fail, and this call then throws NullReferenceException, so callers must
            ' pass a non-null value.
            Case request.StartsWith("C:\Windows\System32\Tasks\GoogleUpdate")
                Return "A component of the Google updater. Can be safely removed."
            Case request.StartsWith("C:\Windows\System32\Tasks\AdobeAAM")
                Return "A component of the Adobe updater. Can be safely removed."
            Case request = "C:\Windows\System32\Tasks\Microsoft_Hardware_Launch_IPoint_exe"
                Return "Handles auto launching for software associated with Microsoft Mouse/Keyboard hardware."

            ' Shortcut entries are matched by file name alone, so the caller passes just the .lnk
            ' name rather than its folder path. A full path to the same shortcut reaches the
            ' default text.
            Case request = "Dropbox.lnk"
                Return "Begins service that syncs files in your Dropbox folder"
            Case request = "NETGEAR WNA3100 Smart Wizard.lnk"
                Return "Launches Netgear USB wireless adapter. If you use the adapter to connect to a network, do not remove."
            Case request = "EvernoteClipper.lnk"
                Return "Automatically starts Evernote software. Can be safely removed."
            Case request = "EvernoteTray.lnk"
                Return "Automatically starts Evernote software. Can be safely removed."
            ' The same prefix rule as the earlier Adobe test, but for the legacy C:\Windows\Tasks
            ' folder. A System32 task path never matches here because the folder part differs, so
            ' the two Adobe tests do not overlap.
            Case request.StartsWith("C:\Windows\Tasks\AdobeAAM")
                Return "A component of the Adobe updater. Can be safely removed."
            ' at1.job and at2.job are flagged for removal by exact name only. at3.job or any other
            ' numbered name is not matched and returns the default text.
            Case request = "C:\Windows\Tasks\at1.job"
                Return "This file is often associated with a trojan and should be removed"
            Case request = "C:\Windows\Tasks\GlaryInitialize.job"
                Return "Used to automatically load Glary Utilities software. Removal recommended."
            Case request = "C:\Windows\Tasks\AppleSoftwareUpdate.job"
                Return "Used to automatically update Apple software. Can be safely removed."
            Case request = "C:\Windows\Tasks\at2.job"
                Return "This file is often associated with a trojan and should be removed"


            ' Defraggler tasks are listed per volume letter, so only volumes C, E, F and G are
            ' recognised. A task for volume D or H returns "Unknown Item.".
            Case request = "C:\Windows\Tasks\Defraggler Volume C Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case request = "C:\Windows\Tasks\Defraggler Volume E Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case request = "C:\Windows\Tasks\Defraggler Volume F Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"
            Case request = "C:\Windows\Tasks\Defraggler Volume G Task.job"
                Return "Sets Defraggler to defragment your hard drive on a schedule"


            ' These exact Google .job names come before the GoogleUpdateTaskUser prefix test
            ' below. None of them starts with that prefix, so the prefix cannot shadow them, and
            ' moving them after it would not change any result.
            Case request = "C:\Windows\Tasks\Google Software Updater.job"
                Return "A component of the Google updater. Can be safely removed."
            Case request = "C:\Windows\Tasks\GoogleUpdateTaskMachineUA.job"
                Return "A component of the Google updater. Can be safely removed."
            Case request = "C:\Windows\Tasks\GoogleUpdateTaskMachineCore.job"
                Return "A component of the Google updater. Can be safely removed."
            Case request = "C:\Windows\Tasks\Google Software Updater.job"
                Return "A component of the Google updater. Can be safely removed."
            ' This is a prefix test, so a user task name with any suffix after
            ' GoogleUpdateTaskUser, a .job extension included, gets the Chrome description.
            Case request.StartsWith("C:\Windows\Tasks\GoogleUpdateTaskUser")
                Return "Used to keep Google Chrome up to date."
            Case request.StartsWith("C:\Windows\Tasks\RockmeltUpdateTaskUser")
                Return "Used to keep Rockmelt up to date."
            ' From here on, identifiers carry no folder or extension and are compared as whole
            ' strings. Where the same identifier is listed more than once, the first listing is
            ' the one whose text is returned.
            Case request = "RESTART_STICKY_NOTES"
                Return "Open desktop sticky notes that were present on shutdown."

            ' Two different Trend Micro identifiers return the same advice text. Several later
            ' groups, such as the Intel graphics names and the Samsung names, likewise share one
            ' message across different identifiers.
            Case request = "Trend Micro Client Framework"
                Return "Used by Trend Micro Titanium Security 2010 and other Trend Micro anti-virus and firewall products at system start. Do not remove."
            Case request = "RESTART_STICKY_NOTES"
                Return "Starts the Windows Sticky Notes service. Needed to restore previously saved notes."
            Case request = "Trend Micro Titanium"
                Return "Used by Trend Micro Titanium Security 2010 and other Trend Micro anti-virus and firewall products at system start. Do not remove."
            Case request = "Adobe ARM"
                Return "The update manager for Adobe products such as Reader and Flash. Can be safely removed."
            Case request = "alcmtr"
                Return "A component of the Realtek audio drivers. Used by Realtek to gather data about customers. Can be safely removed."
            ' The literal includes a leading space, so only an identifier that itself starts with
            ' a space matches this case. "RTHDVCPL" without the space returns the default text.
            Case request = " RTHDVCPL"
                Return "A component of the Realtek audio drivers. Used by Realtek to gather data about customers. Can be safely removed."
            Case request = "Google Quick Search Box"
                Return "Adds a Google Search ""widget"" to the Windows task bar. Can be safely removed."
            Case request = "uTorrent"
                Return "Popular Bittorrent Client, can be safely deleted to increase performance and reduce internet usage."
            Case request = "QuickTime Task"
                Return "Launches Apple Quicktime on startup to check for updates and allow quick loading. Removal recommended."
            Case request = "SUPERAntiSpyware"
                Return "Runs SuperAntiSpyware on startup. This key is optional and can be safely deleted."
            Case request = "BitTorrent"
                Return "Popular Bittorrent Client, can be safely deleted to increase performance and reduce internet usage."
            ' This entry and the next name executable and library files rather than product
            ' entries, yet they are still compared as exact whole strings. "iexplore.exe", or a
            ' full path ending in iexpl0re.exe, does not match.
            Case request = "iexpl0re.exe"
                Return "Associated with the RBOT-SD worm - Should be removed, computer should be scanned for viruses."
            Case request = "Services.dll"
                Return "Possibly added by computer worm. Recommended you remove it - scan system."
            Case request = "ISUSPM"
                Return "InstallShield Update Service Scheduler. Can be safely removed."
            Case request = "igfxtray"
                Return "Provides easy access to graphics card control panel for Intel chipsets. Can be safely removed."
            Case request = "igfxpers"
                Return "Provides easy access to graphics card control panel for Intel chipsets. Can be safely removed."
            Case request = "persistence"
                Return "Provides easy access to graphics card control panel for Intel chipsets. Can be safely removed."
            Case request = "ADGJdet"
                Return "Auto-detection for headphones. Safe to remove."
            Case request = "Adobe Gamma Loader"
                Return "Used by designers to calibrate monitor colors across all software. Not required for average user."
            Case request = "Adobe Reader Speed Launch"
                Return "Allows faster launch of Adobe Reader. Not required and can be removed to increase system startup speed."
            Case request = "Adobe SpeedLaunch"
                Return "Allows faster launch of Adobe products. Can be safely removed."
            Case request = "Activation"
                Return "Part of Microsoft Money. Not necessary to run Micrsoft Money correctly."
            Case request = "Aim"
                Return "Automatically runs AIM messenger on startup. Not required."
            Case request = "atiptaxx"
                Return "Controller for inbuilt audio - not required and can be safely removed."
            Case request = "Cmaudio"
                Return "Controller for inbuilt audio - not required and can be safely removed."
            Case request = "CTDVDDet"
                Return "Auto-detect and play DVD with certain software - not required."
            ' "cftmon.exe" includes its extension, so a caller passing the bare name without .exe
            ' gets the default text. Entries such as "jusched-Java Quick Start" must likewise
            ' match their full combined text.
            Case request = "cftmon.exe"
                Return "Alternate language input driver for Office XP - Not required but cannot usually be removed."
            Case request = "CTHELPER"
                Return "Plugin manager for creative drivers - may not be required."
            Case request = "jusched-Java Quick Start"
                Return "Autostarts certain Java components - Not Required!"
            Case request = "UfSeAgnt.exe"
                Return "Component of Trend Micro Internet Security. Should NOT be deleted."
            Case request = "CTsysVol"
                Return "Creative sound card volume controls. Safe to remove."
            Case request = "CTsysVol"
                Return "Creative sound card volume controls. Safe to remove."
            ' The apostrophe is part of the compared text, so "Malwarebytes Anti-Malware" without
            ' it falls through to the default text.
            Case request = "Malwarebytes' Anti-Malware"
                Return "Sets Malwarebytes Anti-Malware real time protection module to start with Windows."
            Case request = "avast5"
                Return "Launches avast5 antivirus to protect your computer. Do not remove if avast is installed."
            Case request = "SunJavaUpdateSched"
                Return "Runs the Java Runtime Environment update checker when Windows starts. Can be safely removed."
            Case request = "Google Update"
                Return "Runs at startup to update Google Software, such as Chrome."
            Case request = "IntelliPoint"
                Return "Provides Microsoft Standard Mouse/Keyboard software to have additional features."
            Case request = "itype"
                Return "Provides Microsoft Standard Mouse/Keyboard software to have additional features."
            Case request = "Flock Update"
                Return "Automatically updates Flock web browser in the background."
            Case request = "iTunesHelper"
                Return "Loads certain iTunes components into memory to decrease iTunes loading time. Removal recommended."
            Case request = "SSDMonitor"
                Return "Used by PCTools software such as Registry Mechanic or Spyware doctor to monitor your system."
            Case request = "InternodeUsage"
                Return "Provides Internode customers with monthly internet usage information. Safe to remove."
            Case request = "CCEnhancer"
                Return "Downloads the latest CCleaner definitions on system start. Safe to remove."
            Case request = "mspy2002"
                Return "Microsoft's Input Message Editor for translating Japanese/Chinese text within Internet Explorer. Not required."
            Case request = "StartCCC"
                Return "AMD Catalyst Control Center for managing graphics configuration. Safe to remove."
            Case request = "Sidebar"
                Return "Launches your sidebar applications/gadgets on the Windows desktop."
            Case request = "LchDrvKey"
                Return "Provides support for additional keys and configuration options on Genius branded keyboards. May be required."
            ' Short all-capital identifiers such as "MSC" match only in exactly this spelling. Any
            ' prefix or suffix added to them gives the default text, because only the path-based
            ' cases above use StartsWith.
            Case request = "MSC"
                Return "Launches Microsoft Security Essentials components. Do not remove."
            Case request = "KiesHelper"
                Return "Associated with the firmware for Samsung devices. Safe to remove."
            Case request = "KiesTrayAgent"
                Return "Associated with the firmware for Samsung devices. Safe to remove."
            Case request = "NUSB3MON"
                Return "Related to USB 3.0 drivers provided by NEC Electronics. Safe to remove."
            Case request = "msnmsgr"
                Return "Launches Windows Live Messenger. Safe to remove."
            Case request = "Everything"
                Return "Starts ""Everything"" desktop file search engine. Safe to remove."
            Case request = "MGSysCtrl"
                Return "Starts MSI System Control Panel. Safe to remove."
            Case request = "cFosSpeed"
                Return "Associated with cFosSpeed Internet Accelerator. Safe to remove."
            Case request = "Xvid"
                Return "Automatic updater for the Xvid video codec. Safe to remove."
            Case request = "NokiaOviSuite2"
                Return "Associated with firmware for some Nokia phones. Safe to remove."
            Case request = "PowerArchiver Tray"
                Return "Launches PowerArchiver file compression software. Safe to remove."
            Case request = "LightScribe Control Panel"
                Return "Provides access to the LightScribe settings via the system tray. Safe to remove."
            Case request = "KiesPDLR"
                Return "Associated with the firmware for Samsung devices. Safe to remove."
            ' Reached when no earlier test is True, an empty string included. No listed case
            ' returns this exact text, so callers can compare a result against it to tell an
            ' unrecognised item from a known one.
            Case Else
                Return "Unknown Item."
        End Select
    End Function
End Class
