Option Strict On
Option Explicit On

Namespace App.Presentation

    ''' <summary>
    ''' Holds the program's interface texts and pictures. Every member is Shared, so there is one
    ''' lookup state per application domain. With DebuggerNonUserCode, a debugger using Just My Code
    ''' steps over these members.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public NotInheritable Class LocalizedStrings

        ''' <summary>
        ''' Starts as Nothing and is filled on the first call to GetResourceManager. After that,
        ''' every lookup in this class goes through this one manager.
        ''' </summary>
        Private Shared resourceMan As Global.System.Resources.ResourceManager

        ''' <summary>
        ''' Nothing means each lookup uses the calling thread's CurrentUICulture. A value set here
        ''' overrides that for every later lookup from any thread.
        ''' </summary>
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        ''' <summary>
        ''' Friend keeps code outside this assembly from creating instances. All members are Shared,
        ''' so an instance would carry no state anyway.
        ''' </summary>
        Friend Sub New()
            ' Only Object's constructor runs here. The class declares no instance fields, so an
            ' instance created inside this assembly holds nothing that the Shared members read or
            ' change.
            MyBase.New
        End Sub

        ''' <summary>
        ''' Returns the manager for this class's embedded resources, creating it on first use. Every
        ''' text and picture member calls this first, so the first member read in the process
        ''' triggers the creation.
        ''' </summary>
        Public Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
            ' ReferenceEquals compares against Nothing without calling any equality operator, so
            ' the check only asks whether the field has been set yet.
            If Object.ReferenceEquals(resourceMan, Nothing) Then
                ' The base name comes from ResourceKeys.GetKey and must match the name of an
                ' embedded .resources file in this assembly. If it does not, construction still
                ' succeeds. The first GetString or GetObject then throws
                ' MissingManifestResourceException, because no resource set exists for the neutral
                ' culture.
                Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(ResourceKeys.GetKey(780177547), GetType(LocalizedStrings).Assembly)
                ' The manager is built in a local first and only then stored in the shared field.
                ' Other callers therefore see either Nothing or a fully constructed manager.
                resourceMan = temp
            End If
            ' From the second call on, the same manager object comes back every time. A setting
            ' changed on it by any caller, such as IgnoreCase, therefore changes the lookups of
            ' every member in this class, not only the caller's.
            Return resourceMan
        End Function

        ''' <summary>
        ''' Returns exactly what SetCulture last stored, which is Nothing until SetCulture is
        ''' called. Nothing here does not mean no culture: lookups then fall back to the thread's UI
        ''' culture.
        ''' </summary>
        Public Shared Function GetCulture() As Global.System.Globalization.CultureInfo
            ' The field is handed back as stored, with no fallback applied. Code that needs the
            ' culture a lookup will really use must test for Nothing and then read
            ' CultureInfo.CurrentUICulture itself.
            Return resourceCulture
        End Function

        ''' <summary>
        ''' Changes the culture for all later lookups in this class. It does not touch
        ''' Thread.CurrentUICulture. Strings and pictures already read and shown keep their old
        ''' language until they are read again. Passing Nothing brings back the thread's UI culture.
        ''' </summary>
        Public Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
            ' The stored CultureInfo is passed to every later GetString and GetObject call.
            ' Example: SetCulture(CultureInfo.InvariantCulture) makes each lookup read the neutral
            ' resources directly and skip all satellite assemblies until another value is set.
            ' SetCulture may run before or after the manager exists, because the culture is
            ' supplied with each call and is not fixed when the manager is built.
            resourceCulture = value
        End Sub

        ''' <summary>
        ''' Like every text member below, this returns the entry for resourceCulture. If that
        ''' culture has no entry, ResourceManager falls back through the parent cultures to the
        ''' neutral resources. If no culture has the key, the result is Nothing, not an empty
        ''' string. If the entry exists but is not a string, GetString throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Shared Function GetDefaultString() As String
            ' Worked fallback: with resourceCulture set to fr-CA, the manager tries the fr-CA
            ' resources, then fr, then the neutral set, and returns the first entry found under
            ' this name. Names are matched case-sensitively unless IgnoreCase is set on the shared
            ' manager.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780177660), resourceCulture)
        End Function

        ''' <summary>
        ''' The text members declared as ReadOnly Property can be bound from XAML with x:Static. The
        ''' members declared as Get… functions cannot, so they can only be read from code. Both
        ''' kinds perform the same lookup on every read and keep no cached copy in this class.
        ''' </summary>
        Public Shared ReadOnly Property NoVirusText() As String
            Get
                ' Each member passes its own number to ResourceKeys.GetKey to get the resource
                ' name. Changing a number changes which entry is shown. Giving two members the
                ' same number would make them return the same resource.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177641), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Referenced through x:Static, this property is read once when the XAML is loaded. A later
        ''' SetCulture call does not refresh the shown text until that element is created again.
        ''' </summary>
        Public Shared ReadOnly Property DearUsersText() As String
            Get
                ' The call target is evaluated before its arguments. On the first read in the
                ' process, GetResourceManager therefore creates the manager before GetKey produces
                ' the resource name.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177601), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' ResourceManager keeps each culture's resource set after loading it the first time. Later
        ''' reads of this property in the same culture are served from that set, not by reopening
        ''' the embedded stream.
        ''' </summary>
        Public Shared ReadOnly Property BurnWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177466), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Calling a String method directly on the result, such as Trim or Replace, throws
        ''' NullReferenceException when no culture holds this entry, because the lookup yields
        ''' Nothing rather than an empty string.
        ''' </summary>
        Public Shared ReadOnly Property BugReportText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177439), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ByOtherBurnProgramsText's, so the two entries are separate
        ''' resources despite the overlapping names, and each one has to be translated on its own.
        ''' </summary>
        Public Shared ReadOnly Property OtherBurnProgramsWarning() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177520), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' While resourceCulture is Nothing, two threads can read different languages here at the
        ''' same moment. Example: a worker thread left at en-US gets the English entry while a UI
        ''' thread set to de-DE gets the German one, if both exist.
        ''' </summary>
        Public Shared ReadOnly Property BackupProgramTitle() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177493), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from those of ThanksForUsingText2, ThanksForUseText and
        ''' ThankYouForUsingText, so these four similar names read four separate entries.
        ''' </summary>
        Public Shared ReadOnly Property ThanksForUsingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780177486), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The class declares no StaticPropertyChanged event. A binding to this static property
        ''' therefore receives no change notice when SetCulture runs, and the text shown stays as it
        ''' was first read.
        ''' </summary>
        Public Shared ReadOnly Property ProgramOverwrittenText() As String
            Get
                ' The entries from here on follow the same rule: the returned text depends on
                ' resourceCulture at the moment of the read, not when the window was built.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181411), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The name says placeholder, but this member only returns the stored text. Any
        ''' substitution into it happens wherever the value is used.
        ''' </summary>
        Public Shared ReadOnly Property ReasonPlaceholder() As String
            Get
                ' If this text is later used as a String.Format pattern, a missing entry gives
                ' Nothing and String.Format throws ArgumentNullException. A pattern with an
                ' unmatched brace throws FormatException instead.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181380), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from VersionPlaceholder2's, so editing one entry in the resource file
        ''' leaves the other's text as it was.
        ''' </summary>
        Public Shared ReadOnly Property VersionPlaceholder() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181503), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ObjectDirMissingText's and GetObjectDirCheckText's. Despite the
        ''' shared word in their names, the three are separate resources.
        ''' </summary>
        Public Shared ReadOnly Property ObjectUploadFileText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181462), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Every satellite must store its translation under exactly the name GetKey returns for
        ''' this number. While IgnoreCase stays false, a name that differs only in letter case is
        ''' not found, and the lookup falls back to the parent culture instead.
        ''' </summary>
        Public Shared ReadOnly Property ShowContactsConfigText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181449), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' If this is joined between two texts with &amp;, a missing entry gives Nothing, which
        ''' &amp; treats as empty. Example: "A" &amp; SeparatorText &amp; "B" then gives "AB", and
        ''' the two parts run together.
        ''' </summary>
        Public Shared ReadOnly Property SeparatorText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181280), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Function form of a text lookup. Calling it twice after SetCulture in between can return
        ''' texts in two different languages.
        ''' </summary>
        Public Shared Function GetAppDirectoryText() As String
            ' Visual Basic also allows calling it without parentheses, with the same lookup.
            ' Either way the result is read afresh at each call.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181275), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetAppDirectoryText's and AppDirectoryPlaceholder's, so the three
        ''' directory texts are stored and translated separately.
        ''' </summary>
        Public Shared Function GetBaseDirectoryText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181373), resourceCulture)
        End Function

        ''' <summary>
        ''' Read on a background thread while resourceCulture is Nothing, this uses that thread's
        ''' CurrentUICulture, which can differ from the UI thread's. A value stored by SetCulture
        ''' removes the difference, since it applies on every thread.
        ''' </summary>
        Public Shared ReadOnly Property PleaseWaitSearchingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181335), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Fallback only climbs the parent chain. Example: with resourceCulture de-DE and the entry
        ''' present only in de-AT, the lookup tries de-DE, then de, then the neutral resources, and
        ''' never sees the de-AT text.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181323), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' For resourceCulture pt-BR the manager reads pt-BR, then pt, then the neutral resources.
        ''' A pt-PT translation of this entry is never used for pt-BR.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeAgainText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181164), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The returned string is immutable. A caller's Replace or Insert produces a new string and
        ''' leaves later reads of this property unchanged.
        ''' </summary>
        Public Shared ReadOnly Property HomePageHintText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181121), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NewVersionIsText's and WelcomeAgainText's. Each of these entries
        ''' needs its own translation in every culture's resources.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeNewVersionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181243), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ShowContactsConfigText's, so a change made to that entry does not
        ''' reach this property.
        ''' </summary>
        Public Shared ReadOnly Property ShowContactsConfigHalfText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780181203), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' It is evaluated at each call, so code that shows it after SetCulture gets the new
        ''' culture's text. A property captured once through x:Static would keep the old one.
        ''' </summary>
        Public Shared Function GetMaxUpdateVersionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181044), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns Nothing rather than throwing when no culture has the entry. The failure then
        ''' appears in whichever caller first rejects Nothing, not in this function.
        ''' </summary>
        Public Shared Function GetOldInformationText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181013), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from ThanksText's, ThanksText2's and GetThanksWebsiteText's, so it
        ''' carries its own translation.
        ''' </summary>
        Public Shared Function GetThanksOldProgramsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181111), resourceCulture)
        End Function

        ''' <summary>
        ''' GetResourceManager runs on every call. Once the manager exists, that call only tests the
        ''' shared field and returns it, so the cost here is the test plus the resource lookup.
        ''' </summary>
        Public Shared Function GetSmallerVersionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181098), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns the stored text unchanged. Nothing in this class adds brackets or a version
        ''' number, so any such characters must already be in each culture's entry.
        ''' </summary>
        Public Shared Function GetVersionInBracketsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181066), resourceCulture)
        End Function

        ''' <summary>
        ''' The result does not depend on the current date or on any assembly version. Only the
        ''' resource contents and the lookup culture decide it.
        ''' </summary>
        Public Shared Function GetVersionAgeText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180881), resourceCulture)
        End Function

        ''' <summary>
        ''' An entry present in the neutral resources but missing from a satellite still appears, in
        ''' the neutral wording, for that satellite's culture. Translations can therefore be added
        ''' one entry at a time.
        ''' </summary>
        Public Shared Function GetComputerRenewedText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180976), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from NoteNotRealText's and GermanTextNoteText's, so these entries are
        ''' edited independently.
        ''' </summary>
        Public Shared Function GetNoteText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180947), resourceCulture)
        End Function

        ''' <summary>
        ''' If a satellite stores this name with a non-string value, GetString throws
        ''' InvalidOperationException for that culture only, while other cultures keep returning
        ''' text.
        ''' </summary>
        Public Shared Function GetUpdateLimitedText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180797), resourceCulture)
        End Function

        ''' <summary>
        ''' Reads the same shared resourceCulture as every other member, so after SetCulture this
        ''' text and all the others switch together. No member keeps a culture of its own.
        ''' </summary>
        Public Shared Function GetBuyOneText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180763), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key also differs from NewVersionDemocracyText's and GetDemocracyVersionText's, so
        ''' each of these similarly named texts is a separate resource.
        ''' </summary>
        Public Shared Function GetWelcomeAgainDemocracyText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180838), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns text only and starts nothing itself. The result is Nothing when no culture, the
        ''' neutral one included, holds the key.
        ''' </summary>
        Public Shared Function GetCallWebPageText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180800), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetWarningColonText's and WarningText's, so each of these short
        ''' warning texts is a resource of its own.
        ''' </summary>
        Public Shared Function GetWarningExclamationText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180655), resourceCulture)
        End Function

        ''' <summary>
        ''' A caller that stores the result in a field keeps the old language after SetCulture until
        ''' it calls this function again.
        ''' </summary>
        Public Shared Function GetPasswordFunctionMissingText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180622), resourceCulture)
        End Function

        ''' <summary>
        ''' Reads resources only and checks no password or setting, so its result is the same
        ''' whatever state the rest of the program is in.
        ''' </summary>
        Public Shared Function GetMasterPasswordNotAccessedText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180692), resourceCulture)
        End Function

        ''' <summary>
        ''' With resourceCulture Nothing and a thread UI culture of en-GB, the lookup tries en-GB,
        ''' then en, then the neutral resources, and returns the first match.
        ''' </summary>
        Public Shared Function GetNoLoginPasswordText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180534), resourceCulture)
        End Function

        ''' <summary>
        ''' Parses no login parameters. It returns one fixed stored message, so any parameter names
        ''' have to be inserted by the caller.
        ''' </summary>
        Public Shared Function GetLoginParameterAmbiguousText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180497), resourceCulture)
        End Function

        ''' <summary>
        ''' Reads no registry key. The only data touched is the embedded resource for the current
        ''' lookup culture.
        ''' </summary>
        Public Shared Function GetRegistryPreferredText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180494), resourceCulture)
        End Function

        ''' <summary>
        ''' When two String operands are concatenated, Visual Basic treats Nothing as an empty
        ''' string, so joining a missing entry to another text keeps the other part and raises no
        ''' error.
        ''' </summary>
        Public Shared Function GetWarningColonText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180600), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from NoAdminRegistryDisabledText's, so the two registry messages carry
        ''' separate wording.
        ''' </summary>
        Public Shared Function GetNoAdminRegistryText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180561), resourceCulture)
        End Function

        ''' <summary>
        ''' Each call passes GetString the culture stored at that instant. If another thread calls
        ''' SetCulture at the same time, this lookup can use either the old or the new value.
        ''' </summary>
        Public Shared Function GetWePreferText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180552), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from ProcessErrorText's and ErrorFontText's, so each error message is
        ''' translated separately.
        ''' </summary>
        Public Shared ReadOnly Property ExtractErrorText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180390), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Read inside a Catch block, this performs a resource lookup there. If the resources
        ''' cannot be found, a second exception is raised from within the handler.
        ''' </summary>
        Public Shared ReadOnly Property ProcessErrorText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180378), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Separate from ThanksForUsingText and ThanksForText, because each of these names has its
        ''' own key number.
        ''' </summary>
        Public Shared ReadOnly Property ThanksForUseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180478), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Short texts still go through the full lookup. The class holds no built-in default
        ''' string, so a missing entry yields Nothing.
        ''' </summary>
        Public Shared ReadOnly Property DoneText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180434), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from TwoMediaLocationsText's and ThreeMediaLocationsText's, so the three
        ''' location texts are separate entries.
        ''' </summary>
        Public Shared ReadOnly Property SelectMediaLocationsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180285), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no drive information. The text is fixed per culture, and any drive letter or date
        ''' has to be added by the caller.
        ''' </summary>
        Public Shared Function GetOldestDriveText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180242), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from UploadVhdText's, so the two entries are separate even though both
        ''' names contain Vhd.
        ''' </summary>
        Public Shared ReadOnly Property VhdBackupText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180348), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Separate from BackupText, GetBackupText and BackupsText, since each of these reads its
        ''' own key.
        ''' </summary>
        Public Shared ReadOnly Property BackupFunctionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180307), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DevelopmentWithText's and DeveloperSupportText's, so changing one
        ''' entry does not alter the others.
        ''' </summary>
        Public Shared ReadOnly Property DevelopedByText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180147), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns whatever the resource holds under this key. Nothing here limits its length or
        ''' its characters; the result is exactly what each culture's entry stores.
        ''' </summary>
        Public Shared ReadOnly Property LetterLStrokeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180142), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Picture members use GetObject instead of GetString, because the stored value is an
        ''' image, not text. The culture rules are the same. A picture with no entry in any culture
        ''' comes back as Nothing.
        ''' </summary>
        Public Shared ReadOnly Property Picture01() As System.Drawing.Bitmap
            Get
                ' GetObject uses the same parent-culture fallback as GetString. Example: with
                ' resourceCulture ja-JP and no ja-JP or ja picture, the neutral picture is
                ' returned.
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780180103), resourceCulture)
                ' Option Strict requires this explicit cast from Object. If the stored entry is
                ' Nothing, the result is Nothing. If the entry is some other type, CType throws
                ' InvalidCastException here, not where the picture is drawn.
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when no culture has the picture. A caller that passes that to
        ''' Graphics.DrawImage gets ArgumentNullException there, not here.
        ''' </summary>
        Public Shared ReadOnly Property Picture02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780180209), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Same lookup and cast as the picture properties, but as a function, so it cannot be bound
        ''' with x:Static.
        ''' </summary>
        Public Shared Function GetPicture03() As System.Drawing.Bitmap
            ' Each call performs a fresh GetObject. A control given the result keeps that picture
            ' after SetCulture until this is called again.
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780180205), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Returns whatever text the resource holds. Nothing here reads the assembly version, so
        ''' this text does not change when the build number changes.
        ''' </summary>
        Public Shared Function GetVersionNumberText() As String
            ' Two cultures can store two different strings under this key, so comparing this text
            ' with a version read from somewhere else depends on the lookup culture.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180191), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetProgramName's, GetProgramName2's and ProgramNameText's. None of
        ''' these reads another's entry.
        ''' </summary>
        Public Shared Function GetUtilityName() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780180016), resourceCulture)
        End Function

        ''' <summary>
        ''' The cast accepts a Bitmap or any class derived from it. An Image that is not a Bitmap,
        ''' such as a Metafile, fails with InvalidCastException.
        ''' </summary>
        Public Shared ReadOnly Property Picture04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179988), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The picture is also chosen by resourceCulture at the moment of the read. If satellite
        ''' assemblies include it, the image can differ by culture.
        ''' </summary>
        Public Shared ReadOnly Property Picture05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179983), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This class keeps no reference to the Bitmap it returns, and each read asks the manager
        ''' again.
        ''' </summary>
        Public Shared ReadOnly Property Picture06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780180088), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DetailsShowText's, so the two entries are translated separately.
        ''' </summary>
        Public Shared ReadOnly Property ShowText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780180049), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Under Just My Code, an InvalidCastException from this getter's cast is reported at the
        ''' calling line, because the class attribute marks this getter as non-user code.
        ''' </summary>
        Public Shared ReadOnly Property Picture07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780180047), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ResettingText's, AutomaticResetText's and ResetBypassedText's, so
        ''' each reads a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property ResetText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179885), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A function, so it cannot feed an x:Static reference. Code must call it and assign the
        ''' Bitmap itself.
        ''' </summary>
        Public Shared Function GetPicture08() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179844), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Test the result for Nothing before reading members such as Width or Height. Those throw
        ''' NullReferenceException when the key is absent from every culture.
        ''' </summary>
        Public Shared Function GetPicture09() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179953), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Its key differs from ApplyOnProgramDashText's and ApplyToThisText's, so these similar
        ''' entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property ApplyOnProgramText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179951), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key number differs from Picture11's. Swapping the two numbers would swap the images
        ''' the two properties return.
        ''' </summary>
        Public Shared ReadOnly Property Picture10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179929), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' If the stored entry is a byte array or a stream rather than a Bitmap, the cast fails.
        ''' The resource has to be kept as a bitmap image for this getter to return it.
        ''' </summary>
        Public Shared ReadOnly Property Picture11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179767), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' With resourceCulture Nothing and CurrentUICulture es-MX, the manager tries es-MX, then
        ''' es, then the neutral picture.
        ''' </summary>
        Public Shared Function GetPicture12() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179754), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Works the same from any thread. The culture comes from resourceCulture or, while that is
        ''' Nothing, from the calling thread's UI culture.
        ''' </summary>
        Public Shared Function GetPicture13() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179714), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' As a property it can be referenced with x:Static, and the Bitmap is then fetched once
        ''' when the XAML loads.
        ''' </summary>
        Public Shared ReadOnly Property Picture14() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179839), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Reads text through GetString. If the entry under this key held an image instead,
        ''' GetString would throw InvalidOperationException.
        ''' </summary>
        Public Shared ReadOnly Property UserBackgroundText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179797), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing rather than a default image when the entry is missing. No member here
        ''' supplies a fallback picture.
        ''' </summary>
        Public Shared ReadOnly Property Picture15() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179788), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DataSearchingText's and DatabaseAsText's, so each of them is a
        ''' separate entry.
        ''' </summary>
        Public Shared ReadOnly Property DataText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179621), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Pictures and texts come from the same embedded resource set, named once in
        ''' GetResourceManager. There is no second manager for images.
        ''' </summary>
        Public Shared ReadOnly Property Picture16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179613), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Two reads separated by a SetCulture call can return texts in two languages, since each
        ''' read performs its own lookup.
        ''' </summary>
        Public Shared ReadOnly Property PowerUpText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179701), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Named like PowerUpText but reads its own key, so editing PowerUpText's entry leaves this
        ''' one unchanged.
        ''' </summary>
        Public Shared Function GetPowerUpFunctionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780179692), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from OptionsMenuText's, so the two menu texts are separate resources.
        ''' </summary>
        Public Shared ReadOnly Property MenuText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179673), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A culture that lacks this entry shows the neutral wording here while nearby entries may
        ''' appear translated, because fallback works entry by entry.
        ''' </summary>
        Public Shared ReadOnly Property OptionsMenuText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780179659), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reading this does not require SetCulture first. GetObject receives the culture with each
        ''' call, even when it is Nothing.
        ''' </summary>
        Public Shared ReadOnly Property Picture17() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179489), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key number differs from Picture17's, so each of these properties returns its own
        ''' image.
        ''' </summary>
        Public Shared ReadOnly Property Picture18() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179474), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Can be read only from code. Each call returns whatever GetObject yields for the culture
        ''' in force at that moment.
        ''' </summary>
        Public Shared Function GetPicture19() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179465), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Its key number differs from GetPicture19's, so the two functions return separate
        ''' entries.
        ''' </summary>
        Public Shared Function GetPicture20() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179552), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' A different key from GetProgramName2 and GetProgramNameWithComma, so each of the three
        ''' can hold its own text.
        ''' </summary>
        Public Shared Function GetProgramName() As String
            ' When joined into a longer sentence with &, a missing entry disappears without an
            ' error, since & treats Nothing as an empty string.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780179537), resourceCulture)
        End Function

        ''' <summary>
        ''' A missing entry gives Nothing without an exception, so the absence is only noticed where
        ''' the caller uses the result.
        ''' </summary>
        Public Shared Function GetPicture21() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780179534), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Its key differs from NewVersionIsText's and LetNewVersionSearchText's, so these entries
        ''' are independent.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionsConfigText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199867), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each call repeats the GetObject lookup, so a loop that calls this function many times
        ''' performs that lookup each time.
        ''' </summary>
        Public Shared Function GetPicture22() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199825), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Its key differs from ChangerText2's, so the two entries are translated independently.
        ''' </summary>
        Public Shared ReadOnly Property ChangerText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199815), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses the same culture chain as the texts. Example: with resourceCulture it-CH it tries
        ''' it-CH, then it, then the neutral picture.
        ''' </summary>
        Public Shared Function GetPicture23() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199926), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Its key differs from AutoSearchActivatedText's, so the two auto-search messages are
        ''' separate entries.
        ''' </summary>
        Public Shared Function GetAutoSearchOnText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199906), resourceCulture)
        End Function

        ''' <summary>
        ''' This getter raises no error for a missing picture and returns Nothing. What is then
        ''' shown is decided by the caller's handling of Nothing.
        ''' </summary>
        Public Shared ReadOnly Property Picture24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199896), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from FunctionsText2's, so the two entries can hold different wording.
        ''' </summary>
        Public Shared ReadOnly Property FunctionsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199735), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each call reads the current resourceCulture, so a SetCulture on another thread between
        ''' two calls can change the picture returned.
        ''' </summary>
        Public Shared Function GetPicture25() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199725), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Returns stored text only and prompts for nothing. Any handling of answers happens in the
        ''' caller.
        ''' </summary>
        Public Shared ReadOnly Property BackupQuestionsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199698), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The picture comes from the shared manager that is created on the first lookup of any
        ''' member. Reading it first in the process also creates that manager.
        ''' </summary>
        Public Shared ReadOnly Property Picture26() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199688), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AdjustFormText's and GetAdjustFormText's, so the three form texts
        ''' are separate entries.
        ''' </summary>
        Public Shared ReadOnly Property ChangingFormText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199802), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A value shown from this function stays fixed until the caller calls it again.
        ''' AdjustFormText, by contrast, can be referenced with x:Static.
        ''' </summary>
        Public Shared Function GetAdjustFormText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199763), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key number differs from Picture26's and GetPicture28's, so the three return
        ''' independent images.
        ''' </summary>
        Public Shared ReadOnly Property Picture27() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199746), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A culture missing this entry shows the neutral wording, even when that culture
        ''' translates WelcomeText, since each key falls back on its own.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199609), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Takes no culture argument, so only SetCulture or the thread's UI culture can change
        ''' which Bitmap the manager yields.
        ''' </summary>
        Public Shared Function GetPicture28() As System.Drawing.Bitmap
            Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199573), resourceCulture)
            Return CType(obj, System.Drawing.Bitmap)
        End Function

        ''' <summary>
        ''' Not the same entry as WelcomeAgainText, WelcomeAgainText2 or
        ''' GetWelcomeAgainDemocracyText: each uses its own key. Editing one of them leaves the
        ''' others unchanged.
        ''' </summary>
        Public Shared Function GetWelcomeAgainText() As String
            ' Fallback example: with resourceCulture nl-BE and only a neutral entry for this key,
            ' the neutral text is returned.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199555), resourceCulture)
        End Function

        ''' <summary>
        ''' If a satellite assembly holds this name as a non-bitmap object, the cast throws
        ''' InvalidCastException only for that culture.
        ''' </summary>
        Public Shared ReadOnly Property Picture29() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199673), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key number differs from Picture31's even though the two are close, so the two
        ''' properties return independent images.
        ''' </summary>
        Public Shared ReadOnly Property Picture30() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199633), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Reads through the shared manager. Setting IgnoreCase on that manager would also let a
        ''' resource name that differs only in case match here.
        ''' </summary>
        Public Shared ReadOnly Property Picture31() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199631), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Nothing comes back when the picture is absent. A caller that must show something has to
        ''' supply its own replacement image.
        ''' </summary>
        Public Shared ReadOnly Property Picture32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199482), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Referenced through x:Static, the picture is fetched once, so a culture change afterwards
        ''' does not swap this image.
        ''' </summary>
        Public Shared ReadOnly Property Picture33() As System.Drawing.Bitmap
            Get
                Dim obj As Object = GetResourceManager().GetObject(ResourceKeys.GetKey(780199452), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from UpdatersText's and UpdatersTitleText's, so the three entries are
        ''' separate.
        ''' </summary>
        Public Shared ReadOnly Property UpdaterFunctionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199435), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns text only and updates no database. The lookup reads the embedded resources and
        ''' nothing else.
        ''' </summary>
        Public Shared ReadOnly Property UpdateDatabaseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199521), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CheckDataIntervalText's and CheckDrivesForUpdatesText's, so each is
        ''' a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property CheckingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199512), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A culture without this entry falls back to its parent, then to the neutral set. Example:
        ''' fr-BE with no entry tries fr next.
        ''' </summary>
        Public Shared ReadOnly Property UpdatersText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199355), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Adjusts nothing. It only returns the stored text for the lookup culture.
        ''' </summary>
        Public Shared ReadOnly Property AdjustComputersText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199326), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from UpdatersText's, so the two similarly named entries are translated
        ''' separately.
        ''' </summary>
        Public Shared ReadOnly Property UpdatersTitleText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199393), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CreateText's, CreatedText's and CreatingText's, so the four names
        ''' read four entries.
        ''' </summary>
        Public Shared ReadOnly Property CreateOldText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199221), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from the CancelUpperText property, so the two can differ even
        ''' though the names match.
        ''' </summary>
        Public Shared Function GetCancelUpperText() As String
            ' No default wording is built in. A missing entry gives Nothing, not a fallback word.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199215), resourceCulture)
        End Function

        ''' <summary>
        ''' Uses a different key from the OkUpperText property. Changing one leaves the other
        ''' unchanged.
        ''' </summary>
        Public Shared Function GetOkUpperText() As String
            ' With resourceCulture Nothing, the thread's UI culture picks the entry, so the same
            ' dialog code can show different wording on threads with different cultures.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199193), resourceCulture)
        End Function

        ''' <summary>
        ''' Checks no access rights. It only returns the stored text for the lookup culture.
        ''' </summary>
        Public Shared Function GetAccessMinimalText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199281), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from those of WelcomeText, WelcomeText2, WelcomeText3, WelcomeText4 and
        ''' GetWelcomeText2. All six are separate resources.
        ''' </summary>
        Public Shared Function GetWelcomeText() As String
            ' Fallback for this entry runs separately from the other welcome entries, so one can
            ' show translated text while another shows the neutral wording.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199273), resourceCulture)
        End Function

        ''' <summary>
        ''' Because it is a function, it can be passed with AddressOf as a delegate, which a
        ''' property cannot.
        ''' </summary>
        Public Shared Function GetIsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199234), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from AdministrationsListText's and AdministrationsLineText's, so each
        ''' reads a separate entry.
        ''' </summary>
        Public Shared Function GetAdministratorsFormText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780199077), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from HandleTitleText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property HandleText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199056), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A culture with no entry here shows the neutral text. Nothing signals that a fallback
        ''' happened, so untranslated entries are easy to miss.
        ''' </summary>
        Public Shared ReadOnly Property MaterialText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199052), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read calls GetString with the current resourceCulture. Nothing is remembered
        ''' between reads.
        ''' </summary>
        Public Shared ReadOnly Property ReceiveText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199163), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The result is exactly the stored entry, with no spacing or punctuation added. Callers
        ''' that join it with other texts must add any separators themselves.
        ''' </summary>
        Public Shared ReadOnly Property MeaningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199126), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reading it before any SetCulture call uses the thread's UI culture, and reading it after
        ''' SetCulture(Nothing) does the same.
        ''' </summary>
        Public Shared ReadOnly Property WhatText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199117), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BurningShowsText's and BurningBeginsText's, so these three entries
        ''' are separate.
        ''' </summary>
        Public Shared ReadOnly Property BurningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198968), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A caller that joins this with &amp; loses it without an error when it is missing.
        ''' Example: "x " &amp; ThereText &amp; " y" then becomes "x  y" with two spaces.
        ''' </summary>
        Public Shared ReadOnly Property ThereText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198935), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' With resourceCulture Nothing and the thread's UI culture set to the invariant culture,
        ''' lookups go straight to the neutral resources.
        ''' </summary>
        Public Shared ReadOnly Property AreText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198914), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads only its own number. ChangerText's entry is never used for it, even when this one
        ''' is missing, because fallback changes the culture, never the key.
        ''' </summary>
        Public Shared ReadOnly Property ChangerText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199038), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Without a satellite for the chosen culture, this entry and all the others come from the
        ''' neutral resources. A missing satellite assembly causes no exception.
        ''' </summary>
        Public Shared ReadOnly Property LightText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199018), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from FormInComputerText's and ChangingFormText's, so each form-related
        ''' text is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property FormsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198982), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' An x:Static reference captures this property once, when the XAML loads.
        ''' </summary>
        Public Shared ReadOnly Property HandleTitleText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198834), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Resizes nothing. It returns only the text for the lookup culture.
        ''' </summary>
        Public Shared ReadOnly Property ResizeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198830), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read calls GetResourceManager first. After the first call anywhere in the class,
        ''' that call is a field test and a return.
        ''' </summary>
        Public Shared ReadOnly Property AlwaysText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198810), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing, not an exception, when the entry is missing. Code that needs a value
        ''' must check the result.
        ''' </summary>
        Public Shared ReadOnly Property SadText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198902), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DearUsersText's, so the two entries are independent.
        ''' </summary>
        Public Shared Function GetDearText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198882), resourceCulture)
        End Function

        ''' <summary>
        ''' Can be passed with AddressOf to code that expects a Func(Of String). Each invocation
        ''' then reads the culture in force at that time.
        ''' </summary>
        Public Shared Function GetUnfortunatelyText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198874), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from CreateText's and CreatedText's, so the three are separate
        ''' translations.
        ''' </summary>
        Public Shared ReadOnly Property CreatingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198707), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThanksText2's, so each one holds its own wording.
        ''' </summary>
        Public Shared ReadOnly Property ThanksText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198696), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns text and restarts nothing. Its key differs from RestartForUpdateText's and
        ''' GetRestartNowQuestionText's.
        ''' </summary>
        Public Shared ReadOnly Property RestartText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198657), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from the CloseOften entries and from CloseOtherBurnersText, so each is
        ''' separate.
        ''' </summary>
        Public Shared ReadOnly Property CloseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198782), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from LabelText2's, LabelText3's and LabelText4's. The numbered names
        ''' read four separate entries.
        ''' </summary>
        Public Shared ReadOnly Property LabelText1() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198743), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A culture missing only this entry shows the neutral wording for it, while its other
        ''' entries stay translated.
        ''' </summary>
        Public Shared ReadOnly Property OldText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198734), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' An x:Static reference in XAML captures whatever text the lookup culture held when the
        ''' markup loaded.
        ''' </summary>
        Public Shared ReadOnly Property LabelText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198560), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Encrypts nothing and returns stored text only. Its key differs from DecryptText's.
        ''' </summary>
        Public Shared ReadOnly Property EncryptText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198554), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Decrypts nothing. The value is the plain stored entry for the lookup culture.
        ''' </summary>
        Public Shared ReadOnly Property DecryptText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198653), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AsUpperText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property AsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198612), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns exactly what the resource stores, with no trimming, so leading or trailing
        ''' spaces in the entry reach the caller.
        ''' </summary>
        Public Shared ReadOnly Property TryText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198607), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AttentionText's, AttentionAndText's and AttentionExclamationText's,
        ''' so each has its own entry.
        ''' </summary>
        Public Shared ReadOnly Property ImmediateAttentionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198438), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AddLowerText's and AutomatedAddText's, so these entries are
        ''' separate.
        ''' </summary>
        Public Shared ReadOnly Property AddText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198425), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no drives and changes no program. It returns the stored text for the lookup
        ''' culture.
        ''' </summary>
        Public Shared ReadOnly Property BackupDrivesToProgramText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198512), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThanksForUseText's and ThankYouForUsingText's, so these are
        ''' separate entries.
        ''' </summary>
        Public Shared ReadOnly Property ThanksForText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198507), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The read is a plain lookup each time. Two reads with a SetCulture between them can
        ''' return two languages.
        ''' </summary>
        Public Shared ReadOnly Property UsingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198466), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing, not a marker string, when the entry itself is missing from every
        ''' culture.
        ''' </summary>
        Public Shared ReadOnly Property UnknownItemText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198305), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ErrorGettingTheText's, so the two entries can hold different
        ''' wording.
        ''' </summary>
        Public Shared ReadOnly Property ErrorGettingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198276), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetMessageWaitText's, so the two waiting texts are separate
        ''' resources.
        ''' </summary>
        Public Shared ReadOnly Property WaitingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198395), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ErrorLocationText's, so each error entry is translated on its own.
        ''' </summary>
        Public Shared ReadOnly Property ErrorByText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198366), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThatLowerText's, so the two are independent entries.
        ''' </summary>
        Public Shared ReadOnly Property ThatText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198205), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from WelcomeText2's, so the function and the property read different
        ''' entries.
        ''' </summary>
        Public Shared Function GetWelcomeText2() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198160), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from DevelopedByText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property DevelopmentWithText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780198262), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored text as is. No comma is added in code, so any comma must be part of
        ''' each culture's entry.
        ''' </summary>
        Public Shared Function GetProgramNameWithComma() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198235), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetVersionNumberText's and VersionControlText's, so these version
        ''' texts are separate resources.
        ''' </summary>
        Public Shared Function GetVersionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198049), resourceCulture)
        End Function

        ''' <summary>
        ''' This group returns separate resources for the usual dialog buttons: OK, Cancel, Abort,
        ''' Yes, No, Retry, Ignore and Continue. None of them shares a key with the OkText,
        ''' CancelText, OkText2, CancelText2 or OkText3 properties. A button therefore shows
        ''' whichever of these members the calling code reads.
        ''' </summary>
        Public Shared Function GetOkText() As String
            ' A culture that lacks some of these button entries shows those in the neutral wording
            ' and the rest translated, since each key falls back separately.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780182012), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key also differs from CancelUpperText's and GetCancelLowerText's.
        ''' </summary>
        Public Shared Function GetCancelText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780185235), resourceCulture)
        End Function

        ''' <summary>
        ''' The second OK function uses its own key, distinct from GetOkText.
        ''' </summary>
        Public Shared Function GetOkText2() As String
            ' The lookup matches GetOkText's except for the key; which of the two a dialog shows
            ' depends on the caller.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780181762), resourceCulture)
        End Function

        ''' <summary>
        ''' A missing entry gives Nothing. No caption is produced from the member's name.
        ''' </summary>
        Public Shared Function GetAbortText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780185151), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from AnswerYesText's, so the two can be worded differently.
        ''' </summary>
        Public Shared Function GetYesText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198027), resourceCulture)
        End Function

        ''' <summary>
        ''' Reads the current resourceCulture at each call, so its language follows the most recent
        ''' SetCulture.
        ''' </summary>
        Public Shared Function GetNoText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780185200), resourceCulture)
        End Function

        ''' <summary>
        ''' The second Cancel function uses its own key, distinct from GetCancelText and
        ''' GetCancelText3.
        ''' </summary>
        Public Shared Function GetCancelText2() As String
            ' Like the other button functions, it gives Nothing rather than a built-in word when
            ' the entry is missing.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780198102), resourceCulture)
        End Function

        ''' <summary>
        ''' As a function it is read only from code, and each call performs its own lookup.
        ''' </summary>
        Public Shared Function GetRetryText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780197950), resourceCulture)
        End Function

        ''' <summary>
        ''' With resourceCulture Nothing, the calling thread's UI culture decides the language of
        ''' this entry.
        ''' </summary>
        Public Shared Function GetIgnoreText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780197894), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetContinueText2's, so the two can hold different wording.
        ''' </summary>
        Public Shared Function GetContinueText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780197996), resourceCulture)
        End Function

        ''' <summary>
        ''' Runs no system function. It returns the stored text for the lookup culture.
        ''' </summary>
        Public Shared Function GetSystemFunctionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201910), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key is its own; no other configuration entry in this class is read in its place when
        ''' it is missing.
        ''' </summary>
        Public Shared Function GetConfiguratorText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201885), resourceCulture)
        End Function

        ''' <summary>
        ''' Runs nothing here. It only returns stored text.
        ''' </summary>
        Public Shared Function GetRunHereFunctionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201956), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns Nothing when the entry is absent from every culture, the neutral one included.
        ''' </summary>
        Public Shared Function GetManagerText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201929), resourceCulture)
        End Function

        ''' <summary>
        ''' Its result is the stored entry without added spaces, so any joining with other texts is
        ''' done by the caller.
        ''' </summary>
        Public Shared Function GetIfTheText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201746), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns whatever characters the resource stores. .NET strings hold them as UTF-16, so
        ''' callers need no decoding step.
        ''' </summary>
        Public Shared ReadOnly Property LetterAUmlautText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201849), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SettingsOnlyHereText's, OtherSettingsText's and
        ''' DamageSettingsText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property SettingsFreedomText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201822), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read performs a fresh lookup, so the shown language follows the culture in force at
        ''' the time of reading.
        ''' </summary>
        Public Shared ReadOnly Property AloneTriesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201662), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' As a property it can be referenced with x:Static, and the text is then taken once at
        ''' load.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeText3() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201631), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its entry falls back independently of the other maintenance entries, so a culture can
        ''' translate one and not the others.
        ''' </summary>
        Public Shared ReadOnly Property MaintenanceText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201724), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns stored text only. Any program name in it must already be part of each culture's
        ''' entry.
        ''' </summary>
        Public Shared ReadOnly Property AtProgramText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201693), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' As a property it suits x:Static references. Its function counterpart by name must be
        ''' called from code.
        ''' </summary>
        Public Shared ReadOnly Property DangerText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201522), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key also differs from GetMaintenanceText's, so the three maintenance entries are
        ''' independent.
        ''' </summary>
        Public Shared ReadOnly Property MaintenanceText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201491), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ProgramOperatingText's and ProgramMightWorkText's, so each is a
        ''' separate entry.
        ''' </summary>
        Public Shared ReadOnly Property ProgramSkilledText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201584), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupIntervalFramesText's and NoIntervalFunctionText's, so these
        ''' interval texts are independent.
        ''' </summary>
        Public Shared ReadOnly Property BackupIntervalStoppedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201553), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from the WarningText, WarningText2 and GetWarningText2 members.
        ''' </summary>
        Public Shared Function GetWarningText() As String
            ' Example of per-thread behaviour: with resourceCulture Nothing, a thread whose UI
            ' culture is sv-SE gets the sv-SE, then sv, then neutral entry.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201398), resourceCulture)
        End Function

        ''' <summary>
        ''' Uses a different key from the DangerText and DangerText2 properties.
        ''' </summary>
        Public Shared Function GetDangerText() As String
            ' Returns stored text only. No danger check of any kind runs here.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201367), resourceCulture)
        End Function

        ''' <summary>
        ''' Uses a different key from MaintenanceText and MaintenanceText2.
        ''' </summary>
        Public Shared Function GetMaintenanceText() As String
            ' A culture missing this entry shows the neutral wording for it alone; the other
            ' maintenance entries are unaffected.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201460), resourceCulture)
        End Function

        ''' <summary>
        ''' The name says empty, but the returned value is whatever the resource holds, and that can
        ''' differ by culture. Its key also differs from those of EmptyText, EmptyText2, EmptyText3,
        ''' GetEmptyText2 and GetEmptyText3.
        ''' </summary>
        Public Shared Function GetEmptyText() As String
            ' A stored empty string and a missing entry differ here: the first returns an empty
            ' String, the second returns Nothing.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780201429), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from AdminModeText's and NoAdminModeText's, so each reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property NowAdminModeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201418), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Shows no message box. It returns text that the caller may place in one.
        ''' </summary>
        Public Shared ReadOnly Property MessageBoxInfoText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201237), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from RememberText's, so the two entries are separate.
        ''' </summary>
        Public Shared ReadOnly Property RememberNoAdminText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201332), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupIntervalStoppedText's, so each interval message is its own
        ''' resource.
        ''' </summary>
        Public Shared ReadOnly Property NoIntervalFunctionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201302), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no folder. The text is fixed per culture.
        ''' </summary>
        Public Shared ReadOnly Property FolderNotInSystemText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201136), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThanksForUsingText's, so the numbered name reads a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property ThanksForUsingText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201116), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no window position. It only returns text for the lookup culture.
        ''' </summary>
        Public Shared ReadOnly Property ActiveFunctionPositionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201208), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry gives Nothing, and nothing here substitutes the member's name.
        ''' </summary>
        Public Shared ReadOnly Property ViewText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201156), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The language of the returned text is fixed by the resource for the lookup culture, not
        ''' by this code.
        ''' </summary>
        Public Shared ReadOnly Property GermanTextNoteText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200998), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The manager never reports whether a result came from a fallback culture. This entry is
        ''' ordinary text, not a flag set by the lookup.
        ''' </summary>
        Public Shared ReadOnly Property NotTranslatedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200962), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from OfficialWebsiteText's and GetThanksWebsiteText's, so each is a
        ''' separate entry.
        ''' </summary>
        Public Shared ReadOnly Property WebsiteInfoText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201070), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThanksText's, so the numbered name holds its own wording.
        ''' </summary>
        Public Shared ReadOnly Property ThanksText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780201034), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GermanTextNoteText's and GermanPresenceText's, so these entries are
        ''' independent.
        ''' </summary>
        Public Shared ReadOnly Property GermanTextErrorText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200852), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Detects nothing. It returns a fixed message for the lookup culture.
        ''' </summary>
        Public Shared ReadOnly Property NoProgramDetectedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200944), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GermanOnlyText's, so the two entries can be edited separately.
        ''' </summary>
        Public Shared ReadOnly Property GermanPresenceText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200924), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns the entry exactly as stored; the code applies no formatting to it.
        ''' </summary>
        Public Shared ReadOnly Property ReqText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200760), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no source code or file. Only the embedded resource is consulted.
        ''' </summary>
        Public Shared ReadOnly Property SourceCodeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200730), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupsText2's, so the numbered name reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property BackupsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200804), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Schedules nothing. It returns text and starts no timer.
        ''' </summary>
        Public Shared ReadOnly Property RepeatsInIntervalsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200774), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns a string, not a Boolean. Any true or false decision is made by the caller.
        ''' </summary>
        Public Shared ReadOnly Property CorrectOrFalseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200608), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AttentionText's, so the two can be worded differently.
        ''' </summary>
        Public Shared ReadOnly Property AttentionAndText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200578), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Scans nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property MaybeSpyProgramText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200684), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AddText's and AddLowerText's, so these three entries are separate.
        ''' </summary>
        Public Shared ReadOnly Property AutomatedAddText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200655), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Applies nothing. The property only returns stored text.
        ''' </summary>
        Public Shared ReadOnly Property ApplyToThisText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200488), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from FormsText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property FormInComputerText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200565), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ProgramNamePlaceholder's and GetProgramName's, so each reads a
        ''' separate entry.
        ''' </summary>
        Public Shared ReadOnly Property ProgramNameText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200534), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' If a caller substitutes into this text with Replace, a missing entry gives Nothing, and
        ''' calling Replace on it throws NullReferenceException.
        ''' </summary>
        Public Shared ReadOnly Property ProgramNamePlaceholder() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200368), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from VersionPlaceholder's, so the numbered name reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property VersionPlaceholder2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200338), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AutomaticInstanceText's, AutomaticResetText's and
        ''' LittleAutomaticText's, so these are separate entries.
        ''' </summary>
        Public Shared ReadOnly Property AutomaticText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200445), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AddText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property AddLowerText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200412), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns a string, not an answer. Asking the question and reading the reply happen in the
        ''' caller.
        ''' </summary>
        Public Shared ReadOnly Property NoAdminModeQuestionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200255), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from InfoText2's and InfoText3's, so the numbered names read three
        ''' separate entries.
        ''' </summary>
        Public Shared ReadOnly Property InfoText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200222), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key also differs from WelcomeAgainText's, so each is translated on its own.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeAgainText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200313), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A property read through x:Static captures the text once, while the function of similar
        ''' name is read at each call.
        ''' </summary>
        Public Shared ReadOnly Property CancelUpperText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200282), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads its own key, so its entry is never replaced by GetOkUpperText's, even when this
        ''' one is missing.
        ''' </summary>
        Public Shared ReadOnly Property OkUpperText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200103), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key also differs from GetWarningText2's, so each warning entry is separate.
        ''' </summary>
        Public Shared ReadOnly Property WarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200064), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from the other welcome entries, so a culture may translate this one
        ''' alone.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeText4() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200163), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Starts no instance. It returns stored text.
        ''' </summary>
        Public Shared ReadOnly Property AutomaticInstanceText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200140), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Searches nothing. The property performs only the resource lookup.
        ''' </summary>
        Public Shared ReadOnly Property SearchChangesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199977), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ChangeInfoIncompleteText's, so the two entries can hold different
        ''' wording.
        ''' </summary>
        Public Shared ReadOnly Property ChangeInfoMissingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780199944), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The entry falls back independently of ChangeInfoMissingText's, so one can appear
        ''' translated while the other shows the neutral wording.
        ''' </summary>
        Public Shared ReadOnly Property ChangeInfoIncompleteText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780200021), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns the stored characters unchanged; nothing here limits the result to one letter.
        ''' </summary>
        Public Shared ReadOnly Property LetterUUmlautText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203958), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns whatever the resource holds under this key, with no length or character check.
        ''' </summary>
        Public Shared ReadOnly Property LetterJStrokeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203920), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Recognises nothing. It returns stored text for the lookup culture.
        ''' </summary>
        Public Shared ReadOnly Property NotRecognizedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204029), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no rights. Asking and answering happen in the caller.
        ''' </summary>
        Public Shared ReadOnly Property RightsQuestionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203998), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AsText's and the other short entries, so each of them is edited
        ''' separately.
        ''' </summary>
        Public Shared ReadOnly Property AnText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203835), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from the other German-named entries, so each is independent.
        ''' </summary>
        Public Shared ReadOnly Property GermanOnlyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203780), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ErrorGettingText's, so the two entries are separate.
        ''' </summary>
        Public Shared ReadOnly Property ErrorGettingTheText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203873), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Creates nothing. It only returns text.
        ''' </summary>
        Public Shared ReadOnly Property CreateText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203842), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Lists no computers. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property SeeAllComputersText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203695), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AsText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property AsUpperText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203656), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CreateText's and CreatingText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property CreatedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203733), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry gives Nothing rather than an empty string.
        ''' </summary>
        Public Shared ReadOnly Property HaveFunText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203574), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Opens no database. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property DatabaseAsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203536), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from VersionBornText's and BestVersionText's, so each is a separate
        ''' entry.
        ''' </summary>
        Public Shared ReadOnly Property VersionBitterText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203645), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from WelcomeText's and the other welcome entries, so each is translated
        ''' on its own.
        ''' </summary>
        Public Shared ReadOnly Property WelcomeToProgramText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203614), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AppDirectoryPlaceholder's, so the two placeholder texts are
        ''' independent; any substitution into them happens outside this class.
        ''' </summary>
        Public Shared ReadOnly Property ProgramDirPlaceholder() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203451), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from InformationesText's, so the two similar names read separate
        ''' entries.
        ''' </summary>
        Public Shared ReadOnly Property InformationsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203396), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from RememberNoAdminText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property RememberText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203489), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read looks the entry up again; nothing is cached between reads.
        ''' </summary>
        Public Shared ReadOnly Property ImportantlyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203459), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' With resourceCulture Nothing, the calling thread's UI culture picks the language.
        ''' </summary>
        Public Shared ReadOnly Property ActuallyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203309), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupsText's, so the numbered name reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property BackupsText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203279), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A culture lacking this entry shows the neutral wording for it alone.
        ''' </summary>
        Public Shared ReadOnly Property KnowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203369), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetAutoSearchOnText's, so the two entries can hold different
        ''' wording.
        ''' </summary>
        Public Shared ReadOnly Property AutoSearchActivatedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203339), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from VersionBitterText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property VersionInventionsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203157), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Compares no versions. It only returns stored text.
        ''' </summary>
        Public Shared ReadOnly Property BestVersionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203255), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' As a function, each call reads the culture in force at that moment.
        ''' </summary>
        Public Shared Function GetMoreNewsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780203229), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from ProgramDirPlaceholder's and GetAppDirectoryText's, so these three
        ''' entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property AppDirectoryPlaceholder() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203067), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Searches for nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property LetNewVersionSearchText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203035), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Saves nothing. The property only looks up text.
        ''' </summary>
        Public Shared ReadOnly Property SaveManyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203130), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AutomaticText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property LittleAutomaticText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203098), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetNoteText's, so the two entries are edited independently.
        ''' </summary>
        Public Shared ReadOnly Property NoteNotRealText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202938), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns Nothing when the entry is missing in every culture.
        ''' </summary>
        Public Shared ReadOnly Property SoYouCanSeeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202906), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Sends no request. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property FeatureRequestText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780203002), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read is a fresh lookup through the shared manager.
        ''' </summary>
        Public Shared ReadOnly Property LazyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202970), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NewVersionFreedomText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionDemocracyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202810), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SettingsFreedomText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionFreedomText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202778), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetMessageWaitText's, so the two can be worded differently.
        ''' </summary>
        Public Shared Function GetMessageNotWaitText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780202874), resourceCulture)
        End Function

        ''' <summary>
        ''' Waits for nothing. It returns text immediately after the lookup.
        ''' </summary>
        Public Shared Function GetMessageWaitText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780202842), resourceCulture)
        End Function

        ''' <summary>
        ''' Starts no backup. It only returns stored text.
        ''' </summary>
        Public Shared Function GetBackingUpText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780202682), resourceCulture)
        End Function

        ''' <summary>
        ''' Updates nothing. It returns stored text only.
        ''' </summary>
        Public Shared Function GetUpdatingText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780202650), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from NewVersionsConfigText's, so the two entries are separate.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionIsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202746), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry gives Nothing; the class adds no default wording.
        ''' </summary>
        Public Shared ReadOnly Property HurryUpText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202692), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read looks the entry up again for the culture in force.
        ''' </summary>
        Public Shared ReadOnly Property OurMissionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202529), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Waits for no password. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property WaitForPasswordText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202498), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from UploadText's and VhdBackupText's, so these entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property UploadVhdText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202607), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uploads nothing. The property only looks up text.
        ''' </summary>
        Public Shared ReadOnly Property UploadText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202568), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks for no updates. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property NecessaryUpdatesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202389), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns the entry exactly as stored, without added spaces.
        ''' </summary>
        Public Shared ReadOnly Property AlsoText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202486), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupProcessStarterText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property BackupProcessStillText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202448), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The class offers no way to list the cultures that have satellites, so any list of
        ''' languages is only what this entry stores.
        ''' </summary>
        Public Shared ReadOnly Property LanguagesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202300), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ObjectDirMissingText's, so the two entries are independent.
        ''' </summary>
        Public Shared Function GetObjectDirCheckText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780202264), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from FunctionsText's, so the numbered name reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property FunctionsText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202340), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Runs no function. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property MasterFunctionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202310), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns text, not a number; any count must be inserted by the caller.
        ''' </summary>
        Public Shared ReadOnly Property HowManyText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202144), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Resets nothing. Its key differs from ResetText's.
        ''' </summary>
        Public Shared ReadOnly Property AutomaticResetText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202114), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AutomaticResetText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property AutomaticCannotStartText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202220), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry gives Nothing rather than an exception.
        ''' </summary>
        Public Shared ReadOnly Property NotWorkingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202184), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read is a fresh lookup for the current culture.
        ''' </summary>
        Public Shared ReadOnly Property FreshText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202004), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from VersionBitterText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property VersionBornText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202096), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NoDrinkerQuestionText's, so the two can be worded differently.
        ''' </summary>
        Public Shared ReadOnly Property NoDrinkerText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780202066), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Property counterpart by name to GetEmptyText, but read through a different key.
        ''' </summary>
        Public Shared ReadOnly Property EmptyText() As String
            Get
                ' A stored empty string comes back as an empty String, while a missing entry comes
                ' back as Nothing, so the two cases must be told apart by the caller.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780206014), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from GetCancelText, GetCancelText2, GetCancelText3 and CancelText2.
        ''' </summary>
        Public Shared ReadOnly Property CancelText() As String
            Get
                ' Reads its own key. When this entry is missing it returns Nothing, and no other
                ' Cancel entry is used in its place.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205978), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AllRightDotText's, so the two entries are separate.
        ''' </summary>
        Public Shared ReadOnly Property AllRightText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780206054), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns a string, not an answer; the caller handles any reply.
        ''' </summary>
        Public Shared ReadOnly Property NoDrinkerQuestionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780206016), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from GetOkText, GetOkText2, OkText2 and OkText3.
        ''' </summary>
        Public Shared ReadOnly Property OkText() As String
            Get
                ' With resourceCulture Nothing, threads with different UI cultures can get
                ' different wording from this same property.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205868), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SelectMediaLocationsText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property SelectBackupMediaText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205832), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns stored text only. No version or build data is read here.
        ''' </summary>
        Public Shared ReadOnly Property AboutText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205908), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AllRightText's, so the two can hold different wording.
        ''' </summary>
        Public Shared ReadOnly Property AllRightDotText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205750), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThanksForUsingText's, so the four similar thanks entries stay
        ''' independent.
        ''' </summary>
        Public Shared ReadOnly Property ThankYouForUsingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205715), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from OkText's, so the numbered name reads a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property OkText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205820), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CancelText's, so each reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property CancelText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205785), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SettingsFreedomText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property SettingsOnlyHereText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205626), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from OtherBurnProgramsWarning's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property ByOtherBurnProgramsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205575), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThatText's, so the two entries can differ.
        ''' </summary>
        Public Shared ReadOnly Property ThatLowerText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205664), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Disables nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property DisabledText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205645), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetNoAdminRegistryText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property NoAdminRegistryDisabledText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205486), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from the WarningText2 property.
        ''' </summary>
        Public Shared Function GetWarningText2() As String
            ' Example: after SetCulture(CultureInfo.GetCultureInfo("it")), this reads the it entry
            ' or, if that is absent, the neutral one.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780205559), resourceCulture)
        End Function

        ''' <summary>
        ''' Each read is a fresh lookup; there is no cached copy.
        ''' </summary>
        Public Shared ReadOnly Property ThereforText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205535), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DangerText's, so the numbered name reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property DangerText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205369), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ProgramSkilledText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property ProgramOperatingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205339), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SupportText's and SupportMailText's, so the three entries are
        ''' independent.
        ''' </summary>
        Public Shared ReadOnly Property DeveloperSupportText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205413), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Downloads nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property WantDownloadText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205383), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from WarningText's, so each warning entry is separate.
        ''' </summary>
        Public Shared ReadOnly Property WarningText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205217), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from InfoText's and InfoText3's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property InfoText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205187), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Ends nothing. It returns stored text only.
        ''' </summary>
        Public Shared Function GetForceEndText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780205293), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetForceEndText's, so the two entries are independent.
        ''' </summary>
        Public Shared Function GetForceOpenCloseText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780205263), resourceCulture)
        End Function

        ''' <summary>
        ''' Starts no backup. It only returns text.
        ''' </summary>
        Public Shared Function GetStartBackupText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780205097), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetStartBackupText's, so each is separate.
        ''' </summary>
        Public Shared Function GetStartByConfigText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780205067), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from AttentionText's, so the two can be worded differently.
        ''' </summary>
        Public Shared ReadOnly Property AttentionExclamationText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205141), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry gives Nothing, and nothing is substituted.
        ''' </summary>
        Public Shared ReadOnly Property ArmatureText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204977), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ProgramOperatingText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property ProgramMightWorkText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204957), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Adds no brackets. Any brackets must already be in the stored text.
        ''' </summary>
        Public Shared ReadOnly Property FunctionBracketText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780205048), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SettingsOnlyHereText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property OtherSettingsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204993), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AdministrationsLineText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property AdministrationsListText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204846), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each read uses the culture in force at that time.
        ''' </summary>
        Public Shared ReadOnly Property FineText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204919), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from InformationsText's, so the two similar names read separate entries.
        ''' </summary>
        Public Shared ReadOnly Property InformationesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204882), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Resets nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property ResettingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204729), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AdministrationsListText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property AdministrationsLineText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204676), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Asserts nothing; no check runs here beyond the resource lookup.
        ''' </summary>
        Public Shared ReadOnly Property BugAssertText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204771), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Waits for nothing. It returns at once after the lookup.
        ''' </summary>
        Public Shared ReadOnly Property JustASecondText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204750), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AttentionExclamationText's, so each is independent.
        ''' </summary>
        Public Shared ReadOnly Property AttentionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204565), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Closes and prevents nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property NeverCloseWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204656), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from OtherSettingsText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property DamageSettingsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204639), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Closes nothing. Its key differs from CloseText's.
        ''' </summary>
        Public Shared ReadOnly Property CloseOtherBurnersText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204475), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Restores nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property RestoreWindowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204417), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from AdminModeText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property AdminModeCloseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204527), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Postpones nothing. The property only looks up text.
        ''' </summary>
        Public Shared ReadOnly Property PostponedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204491), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Runs no script. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property ScriptMistakeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204311), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns text only. Any condition it mentions is checked elsewhere, if at all.
        ''' </summary>
        Public Shared ReadOnly Property WorksOnlyWithInfoText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204403), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ApplyOnProgramText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property ApplyOnProgramDashText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204383), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CloseOftenText2's and CloseOftenText3's, so the three numbered
        ''' names read separate entries.
        ''' </summary>
        Public Shared ReadOnly Property CloseOftenText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204219), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from LabelText4's, so each label entry is independent.
        ''' </summary>
        Public Shared ReadOnly Property LabelText3() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204167), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CloseOftenText's, so the two can hold different wording.
        ''' </summary>
        Public Shared ReadOnly Property CloseOftenText2() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204269), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from LabelText3's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property LabelText4() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204235), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from the GetAdjustFormText function.
        ''' </summary>
        Public Shared ReadOnly Property AdjustFormText() As String
            Get
                ' Referenced through x:Static, this text is captured once at load, while
                ' GetAdjustFormText is read at each call.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204049), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CloseOftenText2's, so each is independent.
        ''' </summary>
        Public Shared ReadOnly Property CloseOftenText3() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204157), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ErrorByText's, so the two error entries are separate.
        ''' </summary>
        Public Shared ReadOnly Property ErrorLocationText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780204123), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BurningText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property BurningShowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191649), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Uses a different key from the GetBackupText function.
        ''' </summary>
        Public Shared ReadOnly Property BackupText() As String
            Get
                ' With resourceCulture Nothing, the calling thread's UI culture selects the entry.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191631), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NoAdminBackupsBeginText's, so the two can be worded differently.
        ''' </summary>
        Public Shared ReadOnly Property BackupsBeginText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191722), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Saves nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property SavingsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191537), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BurningShowsText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property BurningBeginsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191516), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Starts no process. It only returns text.
        ''' </summary>
        Public Shared ReadOnly Property BackupProcessStarterText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191611), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Renames nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property BackupAlteredNameText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191558), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CompleteBackupsBurnText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property CompleteBackupsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191405), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetBurnBackupsText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property CompleteBackupsBurnText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191368), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no admin rights. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property BurnWithoutAdminText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191443), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetOkayDoNothingText's, so the two can hold different wording.
        ''' </summary>
        Public Shared Function GetOkayText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191432), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetCancelText's and GetCancelText2's, so each is a separate entry.
        ''' </summary>
        Public Shared Function GetCancelText3() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191255), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from BackupText's, so the function and the property read different
        ''' entries.
        ''' </summary>
        Public Shared Function GetBackupText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191347), resourceCulture)
        End Function

        ''' <summary>
        ''' Burns nothing. It returns stored text only.
        ''' </summary>
        Public Shared Function GetBurnBackupsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191327), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetOkRestartText's, so each is independent.
        ''' </summary>
        Public Shared Function GetOkGoText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191154), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetCancelText's, so the two entries are separate.
        ''' </summary>
        Public Shared Function GetCancelLowerText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191134), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns text, not the user's answer. Any confirmation is handled by the caller.
        ''' </summary>
        Public Shared ReadOnly Property AreYouSureCancelText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191204), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Shows no progress. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property ProgressFrameText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191181), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupsBeginText's, so each is a separate resource.
        ''' </summary>
        Public Shared ReadOnly Property NoAdminBackupsBeginText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191018), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from WantDownloadText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property DownloadSafetyWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191090), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from RestartForUpdateText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property RestartAfterUpdateWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191065), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Downloads nothing. Its key differs from DownloadingText's.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionDownloaderText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190884), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Restarts nothing. It returns the stored question text only.
        ''' </summary>
        Public Shared Function GetRestartNowQuestionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190851), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetOkGoText's, so the two can be worded differently.
        ''' </summary>
        Public Shared Function GetOkRestartText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190947), resourceCulture)
        End Function

        ''' <summary>
        ''' Uses a different key from the GetEmptyText2 function.
        ''' </summary>
        Public Shared ReadOnly Property EmptyText2() As String
            Get
                ' A stored empty string and a missing entry return different values here: an empty
                ' String and Nothing.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190923), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetEmptyText3's, so each is a separate entry.
        ''' </summary>
        Public Shared Function GetEmptyText2() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190755), resourceCulture)
        End Function

        ''' <summary>
        ''' Returns whatever the resource holds; the name does not make the result empty.
        ''' </summary>
        Public Shared Function GetEmptyText3() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190722), resourceCulture)
        End Function

        ''' <summary>
        ''' Sends no mail. Its key differs from SupportMailText's.
        ''' </summary>
        Public Shared ReadOnly Property HelpMailText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190818), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from InfoText's and InfoText2's, so each is independent.
        ''' </summary>
        Public Shared ReadOnly Property InfoText3() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190799), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Installs nothing. Its key differs from NewVersionSetupStartText's.
        ''' </summary>
        Public Shared ReadOnly Property InstallNewVersionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190639), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from CheckDrivesForUpdatesText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property CheckDataIntervalText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190607), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no drives. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property CheckDrivesForUpdatesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190691), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DataText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property DataSearchingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190671), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetUpdateInstallerWindowText's, so each reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property InstallerWindowShowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190502), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NothingNowText's, so the two can hold different wording.
        ''' </summary>
        Public Shared ReadOnly Property NothingNewText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190464), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Offers no choice by itself. It returns stored text for the caller to show.
        ''' </summary>
        Public Shared ReadOnly Property SelectUpdateVersionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190560), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Opens no window. It returns stored text only.
        ''' </summary>
        Public Shared Function GetUpdateInstallerWindowText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190533), resourceCulture)
        End Function

        ''' <summary>
        ''' Its result is the stored entry; the code adds nothing to it.
        ''' </summary>
        Public Shared Function GetSnoopShowsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190396), resourceCulture)
        End Function

        ''' <summary>
        ''' Runs no query. It is a plain resource lookup like the others.
        ''' </summary>
        Public Shared ReadOnly Property LinqText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190379), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ThreeMediaLocationsText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property TwoMediaLocationsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190448), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SelectMediaLocationsText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property ThreeMediaLocationsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190429), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Shows nothing. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionMainShowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190248), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from RestartDefermentEndText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property RestartDefermentIntervalText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190333), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Computes no time. Any end time must be supplied by the caller.
        ''' </summary>
        Public Shared ReadOnly Property RestartDefermentEndText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190278), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Burns nothing. Its key differs from FinalBurnQuestionText's.
        ''' </summary>
        Public Shared Function GetBurnInFutureText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190103), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from RestartAfterUpdateWarningText's, so the two can differ.
        ''' </summary>
        Public Shared ReadOnly Property RestartForUpdateText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190201), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns the question text only; any reply is handled elsewhere.
        ''' </summary>
        Public Shared ReadOnly Property FinalBurnQuestionText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190146), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetOkayText's, so each is independent.
        ''' </summary>
        Public Shared Function GetOkayDoNothingText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780189986), resourceCulture)
        End Function

        ''' <summary>
        ''' Uses a different key from the GetEmptyText3 function.
        ''' </summary>
        Public Shared ReadOnly Property EmptyText3() As String
            Get
                ' The returned value is exactly the stored entry, so an entry holding spaces comes
                ' back as spaces, not as an empty String.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189954), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetBurnBackupsText's, so each is a separate resource.
        ''' </summary>
        Public Shared Function GetNotInstallMirrorBurnsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780190060), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from BackupIntervalStoppedText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property BackupIntervalFramesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780190016), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no path. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property RunPathShowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189862), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no media. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property InstallActiveMediaWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189824), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DownloadingText's and GetDownloadPageText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property DownloadSelectorShowsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189921), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Starts nothing. It only returns text.
        ''' </summary>
        Public Shared ReadOnly Property UpdateSystemStarterText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189894), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Referenced with x:Static, it is read once at load, so its language is the one in force
        ''' then.
        ''' </summary>
        Public Shared ReadOnly Property OkText3() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189735), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ShowText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property DetailsShowText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189701), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetStartBackupText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property ExistingBackupStartText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189818), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from RecentBackupsText's, so the two can hold different wording.
        ''' </summary>
        Public Shared ReadOnly Property HistoryBackedUpText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780189784), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Lists no backups. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property RecentBackupsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193721), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from BackupText's and the download entries, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property BackupAndDownloadText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193690), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no running backups. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property BackupsRunningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193786), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Each call reads the culture in force at that moment.
        ''' </summary>
        Public Shared Function GetAnswerSoonText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780193755), resourceCulture)
        End Function

        ''' <summary>
        ''' Downloads nothing. Its key differs from NewVersionDownloaderText's.
        ''' </summary>
        Public Shared ReadOnly Property DownloadingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193570), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetContactsText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property ContactsAndInfosText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193548), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetDownloadPageText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property OfficialDownloadsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193645), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Makes no adjustments. It only returns text.
        ''' </summary>
        Public Shared ReadOnly Property VisualStudioAdjustmentsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193602), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Starts no setup. Its key differs from InstallNewVersionText's.
        ''' </summary>
        Public Shared ReadOnly Property NewVersionSetupStartText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193443), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns stored text only; the class itself supports any culture for which a satellite
        ''' exists.
        ''' </summary>
        Public Shared ReadOnly Property MultilanguageSoonText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193411), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NothingNewText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property NothingNowText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193504), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no path. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property BackupPathNotPossibleText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193473), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Changes no context. The property only looks up text.
        ''' </summary>
        Public Shared ReadOnly Property ContextChangeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193318), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Returns text, not a number; any seconds value must be parsed or inserted by the caller.
        ''' </summary>
        Public Shared ReadOnly Property SearchIntervalSecondsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193287), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SearchIntervalSecondsText's, so each is independent.
        ''' </summary>
        Public Shared ReadOnly Property IntervalTimeConfigText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193381), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no version or path. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property ProgramVersionPathText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193370), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Not the same entry as GetProgramName: the key number differs.
        ''' </summary>
        Public Shared Function GetProgramName2() As String
            ' Like every member, a missing entry here gives Nothing rather than the text of the
            ' other program-name member.
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780182081), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from the admin-mode entries, so each is separate.
        ''' </summary>
        Public Shared Function GetNoAdminErrorText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780193210), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from NewVersionDemocracyText's, so the two entries are independent.
        ''' </summary>
        Public Shared Function GetDemocracyVersionText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780193161), resourceCulture)
        End Function

        ''' <summary>
        ''' Offers no choice itself. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property PleaseChooseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193238), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Compares no versions. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property VersionNewerBreakText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193075), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ProgramAgeWarningText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property EndVersionWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193048), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Computes no age. Any figure must be added by the caller.
        ''' </summary>
        Public Shared ReadOnly Property ProgramAgeWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193126), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from EndOfLifeNoteText's, so the two can be worded differently.
        ''' </summary>
        Public Shared Function GetEndOfLifeText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780193090), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from GetEndOfLifeText's, so each reads its own entry.
        ''' </summary>
        Public Shared ReadOnly Property EndOfLifeNoteText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192920), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Compares no dates. Whether it is shown is decided by the caller.
        ''' </summary>
        Public Shared ReadOnly Property VersionNewerThanTodayText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780193000), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DayNotInMonthText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property DayNotInIntervalText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192816), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no clock. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property SetupPastTimeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192797), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from the other setup entries, so each is translated on its own.
        ''' </summary>
        Public Shared ReadOnly Property DemoSetupText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192889), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetYesText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property AnswerYesText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192839), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Installs nothing. Its key differs from ErrorFontText's.
        ''' </summary>
        Public Shared ReadOnly Property InstallConfigFontText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192674), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ExtractErrorText's and ProcessErrorText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property ErrorFontText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192655), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Validates no day. Any check on dates happens in the caller.
        ''' </summary>
        Public Shared ReadOnly Property DayBiggerThanMonthText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192747), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from DayBiggerThanMonthText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property DayNotInMonthText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192560), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no drive. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property MediaNotDriveText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192540), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ErrorLocationText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property PastDirectoryErrorText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192633), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Offers no selection itself. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property SelectConfigurationText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192581), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from OfficialWebsiteText's, so each is separate.
        ''' </summary>
        Public Shared Function GetThanksWebsiteText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780192416), resourceCulture)
        End Function

        ''' <summary>
        ''' Checks no payment. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property DownloadNotPaidText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192411), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Cancels nothing. Its key differs from DeletePartsText's.
        ''' </summary>
        Public Shared ReadOnly Property CancelDownloadPartsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192487), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Deletes nothing. It only returns text.
        ''' </summary>
        Public Shared ReadOnly Property DeletePartsText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192453), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Checks no directory. Its key differs from GetObjectDirCheckText's.
        ''' </summary>
        Public Shared ReadOnly Property ObjectDirMissingText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192302), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry gives Nothing, and no default is substituted.
        ''' </summary>
        Public Shared ReadOnly Property NotSoFastText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192270), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from MediaNotDriveText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property DownloadMediaDriveText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192343), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from OutdatedWarningText's, so the two can hold different wording.
        ''' </summary>
        Public Shared Function GetOutdatedText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780192188), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from ContactsAndInfosText's, so the two entries are independent.
        ''' </summary>
        Public Shared Function GetContactsText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780192155), resourceCulture)
        End Function

        ''' <summary>
        ''' Reads no date. Any date must be inserted by the caller.
        ''' </summary>
        Public Shared ReadOnly Property LookDateText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192226), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetOutdatedText's, so each is a separate entry.
        ''' </summary>
        Public Shared ReadOnly Property OutdatedWarningText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192202), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from ResetText's, so each is independent.
        ''' </summary>
        Public Shared ReadOnly Property ResetBypassedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192018), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Shows no page. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property SummaryPageText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192100), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from FirstReleaseText's, so the two can be worded differently.
        ''' </summary>
        Public Shared ReadOnly Property PublishedText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780192076), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no release data. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property FirstReleaseText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191911), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from GetContinueText's, so each reads its own entry.
        ''' </summary>
        Public Shared Function GetContinueText2() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191899), resourceCulture)
        End Function

        ''' <summary>
        ''' Its key differs from HomePageHintText's, so the two entries are independent.
        ''' </summary>
        Public Shared Function GetHomepageText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191996), resourceCulture)
        End Function

        ''' <summary>
        ''' Opens no page. Its key differs from OfficialDownloadsText's.
        ''' </summary>
        Public Shared Function GetDownloadPageText() As String
            Return GetResourceManager().GetString(ResourceKeys.GetKey(780191953), resourceCulture)
        End Function

        ''' <summary>
        ''' Checks no admin state. Its key differs from NowAdminModeText's.
        ''' </summary>
        Public Shared ReadOnly Property AdminModeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191798), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from NoAdminModeQuestionText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property NoAdminModeText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191764), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Reads no version data. It returns stored text only.
        ''' </summary>
        Public Shared ReadOnly Property VersionControlText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191752), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from WebsiteInfoText's, so the two entries are independent.
        ''' </summary>
        Public Shared ReadOnly Property OfficialWebsiteText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780191846), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from the other error entries, so each is translated on its own.
        ''' </summary>
        Public Shared ReadOnly Property TestVersionErrorText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780195764), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' Its key differs from SupportMailText's and DeveloperSupportText's, so each is separate.
        ''' </summary>
        Public Shared ReadOnly Property SupportText() As String
            Get
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780195730), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' The last lookup in the class. Adding a member means giving it a GetKey number that no
        ''' other member uses, or it will show another member's text.
        ''' </summary>
        Public Shared ReadOnly Property SupportMailText() As String
            Get
                ' It reads through the same shared manager and culture as every other member; a
                ' member's position in the class does not change how it is looked up.
                Return GetResourceManager().GetString(ResourceKeys.GetKey(780195815), resourceCulture)
            End Get
        End Property
    End Class
End Namespace
