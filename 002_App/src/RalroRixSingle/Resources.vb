Option Strict On
Option Explicit On


Namespace RalroRixSingle
''' <summary>
''' Strongly typed access to the display's localized texts and images. Every member is Shared and
''' reads through one ResourceManager and one culture setting, so a culture change made anywhere
''' applies to every screen's next lookup. Values already handed out are plain strings and bitmaps.
''' A screen that stored them keeps showing the old language until it asks again.
''' </summary>
<Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "15.0.0.0")> _
Public NotInheritable Class Resources

	''' <summary>
	''' Stays Nothing until the first lookup. Every accessor goes through GetResourceManager instead
	''' of reading this field directly, so no lookup ever sees it unset.
	''' </summary>
	Private Shared resourceMan As Global.System.Resources.ResourceManager

	''' <summary>
	''' Nothing by default. Passing Nothing to GetString and GetObject makes ResourceManager use the
	''' calling thread's CurrentUICulture. Until SetCulture is called, two threads with different UI
	''' cultures can therefore get different languages from the same accessor.
	''' </summary>
	Private Shared resourceCulture As Global.System.Globalization.CultureInfo

	''' <summary>
	''' The class holds no instance state, so an instance made here reaches the same shared manager
	''' and culture as the Shared members.
	''' </summary>
	Public Sub New()
		' Only Object's constructor runs here. An instance has no fields of its own, so creating
		' one neither builds the resource manager nor reads the culture; both wait for the first
		' accessor call.
		MyBase.New()
	End Sub

	''' <summary>
	''' Returns the single manager used by all accessors, creating it on the first call. Creating it
	''' here instead of in a static initializer means the embedded resources are not touched until
	''' some text or image is actually needed.
	''' </summary>
	Public Shared Function GetResourceManager() As Global.System.Resources.ResourceManager
		' ReferenceEquals compares references only, so any type-specific equality checks are
		' bypassed. After the first assignment this branch is skipped and the same manager is
		' reused for every later call.
		If Object.ReferenceEquals(resourceMan, Nothing) Then
			' The base name passed here has to match the name of the .resources data embedded in
			' this class's assembly, and the satellite assemblies for other cultures are looked up
			' relative to that assembly. The constructor does not check that the name exists. A
			' mismatch only shows up on the first GetString or GetObject, which then throws
			' MissingManifestResourceException. Renaming the resx file or moving this class to
			' another assembly without updating this name breaks every accessor below at run time,
			' not at compile time.
			Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(g.bm(-1097895655), GetType(Resources).Assembly)
			' The manager is fully built in the local before this single store, so the field
			' changes once from Nothing to a ready object. Every later call finds it set, skips
			' construction and returns that same manager.
			resourceMan = temp
		End If
		' Callers may hold on to the returned manager. It is the same object the accessors use, so
		' lookups made through it follow the same resource files, but they only use
		' resourceCulture if the caller passes it in.
		Return resourceMan
	End Function

	''' <summary>
	''' Returns exactly what SetCulture stored, or Nothing if it was never called. Nothing means
	''' "use the thread's UI culture", not "no culture".
	''' </summary>
	Public Shared Function GetCulture() As Global.System.Globalization.CultureInfo
		' Passing this result straight into the manager's own GetString or GetObject reproduces
		' what the accessors do, including the Nothing case. Code doing its own lookups can
		' therefore stay in step with the chosen language.
		Return resourceCulture
	End Function

	''' <summary>
	''' Selects the language for every later lookup from every screen. No check is made on the
	''' value. A culture with no satellite resources is still accepted, and lookups then fall back
	''' step by step. For example, with "fr-CA" the manager tries fr-CA, then fr, then the neutral
	''' resources embedded in the main assembly. Passing Nothing returns to following each thread's
	''' CurrentUICulture.
	''' </summary>
	Public Shared Sub SetCulture(ByVal value As Global.System.Globalization.CultureInfo)
		' The assignment is a plain shared write with no event or notification. Anything already
		' on screen is refreshed only if its code calls the accessors again after this.
		resourceCulture = value
	End Sub

	''' <summary>
	''' Each TextNNN accessor follows this shape. It looks up one string by name in resourceCulture,
	''' with the fallback through parent cultures to the neutral resources. It returns Nothing only
	''' if the name is missing from the neutral resources as well, so callers that concatenate or
	''' measure the result should expect that case. If the stored entry is not a string, GetString
	''' throws InvalidOperationException instead of converting it.
	''' </summary>
	Public Shared Function Text001() As String
		' The name passed in is the only link between this accessor and its entry in the resx
		' files. Two accessors given the same name return the same text, and changing the number
		' changes which entry is read, with no compile-time check either way.
		Return GetResourceManager().GetString(g.bm(-1097895194), resourceCulture)
	End Function

	''' <summary>
	''' Takes no arguments and keeps nothing between calls. Two calls give the same text unless
	''' SetCulture ran between them, or, while the culture is Nothing, the calling threads differ in
	''' UI culture.
	''' </summary>
	Public Shared Function Text002() As String
		' The manager is fetched and the culture field read on every call. A culture stored at any
		' earlier moment therefore takes effect here, since this accessor holds no copy of its
		' own.
		Return GetResourceManager().GetString(g.bm(-1097895217), resourceCulture)
	End Function

	Public Shared Function Text003() As String
		' GetString matches names case-sensitively here, because IgnoreCase on the manager is left
		' at its default of False. A resx key that differs only in letter case is not found, and
		' Nothing comes back.
		Return GetResourceManager().GetString(g.bm(-1097895247), resourceCulture)
	End Function

	''' <summary>
	''' Callers that need values inside the message insert them themselves. The stored text comes
	''' back unchanged, with braces, line breaks and surrounding spaces included, and no trimming or
	''' checking happens here.
	''' </summary>
	Public Shared Function Text004() As String
		Return GetResourceManager().GetString(g.bm(-1097895266), resourceCulture)
	End Function

	Public Shared Function Text005() As String
		' Worked case: after SetCulture(New CultureInfo("de-AT")), this looks in a de-AT
		' satellite, then de, then the neutral table. If only de holds the entry, German text
		' comes back even though Austrian German was asked for.
		Return GetResourceManager().GetString(g.bm(-1097895350), resourceCulture)
	End Function

	Public Shared Function Text006() As String
		' The first lookup for a given culture loads that culture's resource set. The manager
		' keeps it, so later calls here and in every sibling accessor reuse it instead of reading
		' the assembly again.
		Return GetResourceManager().GetString(g.bm(-1097895373), resourceCulture)
	End Function

	Public Shared Function Text007() As String
		' In VB, "Prefix: " & Text007() still works when the result is Nothing, because & treats
		' Nothing as an empty string. In the same case, Text007().Length throws
		' NullReferenceException.
		Return GetResourceManager().GetString(g.bm(-1097895399), resourceCulture)
	End Function

	Public Shared Function Text008() As String
		' VB's = operator on strings treats Nothing and the empty string as equal. If Text008() =
		' "" is therefore True both for a missing entry and for an entry stored as empty; use Is
		' Nothing to tell them apart.
		Return GetResourceManager().GetString(g.bm(-1097894975), resourceCulture)
	End Function

	Public Shared Function Text009() As String
		' Passing this result as the format argument of String.Format throws ArgumentNullException
		' when the entry is missing from every table. A formatting caller fails in that case,
		' where a plain display caller would only show nothing.
		Return GetResourceManager().GetString(g.bm(-1097895003), resourceCulture)
	End Function

	Public Shared Function Text010() As String
		' After SetCulture(CultureInfo.InvariantCulture), the chain has nothing before the neutral
		' table. This call then reads the neutral text directly, and no satellite assembly is
		' loaded.
		Return GetResourceManager().GetString(g.bm(-1097895037), resourceCulture)
	End Function

	Public Shared Function Text011() As String
		' The text comes from the first table in the fallback chain that holds the name, not from
		' the most complete translation. A satellite carrying this name wins even if it lacks
		' other texts, so one screen can mix languages.
		Return GetResourceManager().GetString(g.bm(-1097895024), resourceCulture)
	End Function

	Public Shared Function Text012() As String
		' Worked case: SetCulture(New CultureInfo("en")) with no en satellite present. The chain
		' is en, then the neutral table, so the neutral text is returned with no error.
		Return GetResourceManager().GetString(g.bm(-1097895054), resourceCulture)
	End Function

	Public Shared Function Text013() As String
		' Each accessor is independent of the others. Deleting or reordering members changes no
		' other result, and the resx entry itself stays reachable by name through
		' GetResourceManager.
		Return GetResourceManager().GetString(g.bm(-1097895094), resourceCulture)
	End Function

	Public Shared Function Text014() As String
		Return GetResourceManager().GetString(g.bm(-1097895129), resourceCulture)
	End Function

	Public Shared Function Text015() As String
		' Resx keys are unique within each file, so this name maps to at most one entry per
		' culture. Which of those entries is used depends only on the chain of the culture in
		' effect.
		Return GetResourceManager().GetString(g.bm(-1097895108), resourceCulture)
	End Function

	Public Shared Function Text016() As String
		Return GetResourceManager().GetString(g.bm(-1097895143), resourceCulture)
	End Function

	Public Shared Function Text017() As String
		' The member is Shared, so it is reached as Resources.Text017() with no instance. Calling
		' it through an instance variable also compiles in VB and still reads the same shared
		' manager and culture.
		Return GetResourceManager().GetString(g.bm(-1097894666), resourceCulture)
	End Function

	Public Shared Function Text018() As String
		Return GetResourceManager().GetString(g.bm(-1097894701), resourceCulture)
	End Function

	Public Shared Function Text019() As String
		' A satellite loaded for one culture stays loaded after SetCulture switches to another.
		' Switching back later finds that resource set still held by the manager, so it is not
		' loaded again.
		Return GetResourceManager().GetString(g.bm(-1097894744), resourceCulture)
	End Function

	Public Shared Function Text020() As String
		Return GetResourceManager().GetString(g.bm(-1097894779), resourceCulture)
	End Function

	Public Shared Function Text021() As String
		' If the satellite assembly for a culture in the chain is absent, the manager does not
		' throw. It treats that culture as empty and moves on to the parent, so a missing
		' translation file shows up only as text in the fallback language.
		Return GetResourceManager().GetString(g.bm(-1097894756), resourceCulture)
	End Function

	Public Shared Function Text022() As String
		Return GetResourceManager().GetString(g.bm(-1097894789), resourceCulture)
	End Function

	Public Shared Function Text023() As String
		' The length of the result is not checked. A translation much longer than the neutral text
		' reaches the caller as is, and any clipping or wrapping is left to whatever control
		' displays it.
		Return GetResourceManager().GetString(g.bm(-1097894830), resourceCulture)
	End Function

	Public Shared Function Text024() As String
		Return GetResourceManager().GetString(g.bm(-1097894871), resourceCulture)
	End Function

	Public Shared Function Text025() As String
		' VB evaluates GetResourceManager() before the arguments of GetString, so on the very
		' first call the manager exists before the culture field is read. The order does not
		' affect the result, since neither step writes the other's field.
		Return GetResourceManager().GetString(g.bm(-1097894912), resourceCulture)
	End Function

	Public Shared Function Text026() As String
		Return GetResourceManager().GetString(g.bm(-1097894882), resourceCulture)
	End Function

	Public Shared Function Text027() As String
		' The culture is read here without a lock, matching the plain write in SetCulture. A call
		' that overlaps a SetCulture on another thread sees either the old or the new reference as
		' a whole.
		Return GetResourceManager().GetString(g.bm(-1097894412), resourceCulture)
	End Function

	Public Shared Function Text028() As String
		Return GetResourceManager().GetString(g.bm(-1097894448), resourceCulture)
	End Function

	Public Shared Function Text029() As String
		Return GetResourceManager().GetString(g.bm(-1097894483), resourceCulture)
	End Function

	Public Shared Function Text030() As String
		' Worked case: thread UI culture it-CH, SetCulture never called, so Nothing is passed. The
		' manager substitutes it-CH and searches it-CH, it and then neutral, exactly as if it-CH
		' had been passed explicitly.
		Return GetResourceManager().GetString(g.bm(-1097894518), resourceCulture)
	End Function

	Public Shared Function Text031() As String
		Return GetResourceManager().GetString(g.bm(-1097894560), resourceCulture)
	End Function

	Public Shared Function Text032() As String
		Return GetResourceManager().GetString(g.bm(-1097894536), resourceCulture)
	End Function

	Public Shared Function Text033() As String
		' Strings are immutable, so callers may cache or share the result. Nothing in this class
		' can alter a string once it has been handed out.
		Return GetResourceManager().GetString(g.bm(-1097894571), resourceCulture)
	End Function

	Public Shared Function Text034() As String
		Return GetResourceManager().GetString(g.bm(-1097894602), resourceCulture)
	End Function

	Public Shared Function Text035() As String
		Return GetResourceManager().GetString(g.bm(-1097894636), resourceCulture)
	End Function

	Public Shared Function Text036() As String
		' Culture names that differ only in letter case, such as "EN-us" and "en-US", produce
		' CultureInfo objects with the same name. Either one selects the same satellites here.
		Return GetResourceManager().GetString(g.bm(-1097894153), resourceCulture)
	End Function

	Public Shared Function Text037() As String
		Return GetResourceManager().GetString(g.bm(-1097894185), resourceCulture)
	End Function

	Public Shared Function Text038() As String
		Return GetResourceManager().GetString(g.bm(-1097894214), resourceCulture)
	End Function

	Public Shared Function Text039() As String
		' The search follows the Parent chain of the CultureInfo object it is given. The set of
		' tables read for this name is decided by that object, not by any list in this class.
		Return GetResourceManager().GetString(g.bm(-1097894303), resourceCulture)
	End Function

	Public Shared Function Text040() As String
		Return GetResourceManager().GetString(g.bm(-1097894336), resourceCulture)
	End Function

	Public Shared Function Text041() As String
		Return GetResourceManager().GetString(g.bm(-1097894361), resourceCulture)
	End Function

	Public Shared Function Text042() As String
		' When no table in the chain has the entry, the neutral text wins. The neutral table is
		' therefore the one that must hold every name used here, while satellites may hold any
		' subset.
		Return GetResourceManager().GetString(g.bm(-1097894395), resourceCulture)
	End Function

	Public Shared Function Text043() As String
		Return GetResourceManager().GetString(g.bm(-1097893905), resourceCulture)
	End Function

	Public Shared Function Text044() As String
		Return GetResourceManager().GetString(g.bm(-1097893934), resourceCulture)
	End Function

	Public Shared Function Text045() As String
		' Worked case: SetCulture(pt-BR) with satellites only for pt-PT and neutral. pt-BR's chain
		' is pt-BR, pt, neutral, so the pt-PT text is never read here and neutral text appears.
		Return GetResourceManager().GetString(g.bm(-1097893968), resourceCulture)
	End Function

	Public Shared Function Text046() As String
		Return GetResourceManager().GetString(g.bm(-1097893989), resourceCulture)
	End Function

	Public Shared Function Text047() As String
		Return GetResourceManager().GetString(g.bm(-1097894022), resourceCulture)
	End Function

	Public Shared Function Text048() As String
		' An exception from GetString reaches the caller unchanged, because this accessor has no
		' handler. A screen that builds all its texts in one method stops at the first lookup that
		' fails.
		Return GetResourceManager().GetString(g.bm(-1097894052), resourceCulture)
	End Function

	Public Shared Function Text049() As String
		Return GetResourceManager().GetString(g.bm(-1097894142), resourceCulture)
	End Function

	Public Shared Function Text050() As String
		Return GetResourceManager().GetString(g.bm(-1097893663), resourceCulture)
	End Function

	Public Shared Function Text051() As String
		' Nothing is cached in the accessor itself, so every call does a fresh name lookup through
		' the manager. A caller reading the same text many times in a row can hold the result in a
		' local.
		Return GetResourceManager().GetString(g.bm(-1097893638), resourceCulture)
	End Function

	Public Shared Function Text052() As String
		Return GetResourceManager().GetString(g.bm(-1097893688), resourceCulture)
	End Function

	Public Shared Function Text053() As String
		Return GetResourceManager().GetString(g.bm(-1097893727), resourceCulture)
	End Function

	Public Shared Function Text054() As String
		' When the culture is a neutral one such as fr, the chain is fr and then the neutral
		' table. A fr-FR satellite is not consulted, because lookups walk toward parents and never
		' toward child cultures.
		Return GetResourceManager().GetString(g.bm(-1097893704), resourceCulture)
	End Function

	Public Shared Function Text055() As String
		Return GetResourceManager().GetString(g.bm(-1097893742), resourceCulture)
	End Function

	Public Shared Function Text056() As String
		Return GetResourceManager().GetString(g.bm(-1097893778), resourceCulture)
	End Function

	Public Shared Function Text057() As String
		' The text is returned exactly as the winning table stores it. No culture-aware change
		' such as case conversion or number formatting happens here.
		Return GetResourceManager().GetString(g.bm(-1097893814), resourceCulture)
	End Function

	Public Shared Function Text058() As String
		Return GetResourceManager().GetString(g.bm(-1097893850), resourceCulture)
	End Function

	Public Shared Function Text059() As String
		Return GetResourceManager().GetString(g.bm(-1097893883), resourceCulture)
	End Function

	Public Shared Function Text060() As String
		' A missing entry is not logged or reported here. A name absent from every table shows up
		' only as blank or failing output in the caller, so resx changes are best checked by
		' reading the affected screens.
		Return GetResourceManager().GetString(g.bm(-1097893402), resourceCulture)
	End Function

	Public Shared Function Text061() As String
		Return GetResourceManager().GetString(g.bm(-1097893436), resourceCulture)
	End Function

	Public Shared Function Text062() As String
		Return GetResourceManager().GetString(g.bm(-1097893457), resourceCulture)
	End Function

	Public Shared Function Text063() As String
		' Calls made while other classes are still initialising work without any setup, because
		' the manager is created on demand. No startup step has to run before this.
		Return GetResourceManager().GetString(g.bm(-1097893494), resourceCulture)
	End Function

	Public Shared Function Text064() As String
		Return GetResourceManager().GetString(g.bm(-1097893526), resourceCulture)
	End Function

	Public Shared Function Text065() As String
		Return GetResourceManager().GetString(g.bm(-1097893557), resourceCulture)
	End Function

	Public Shared Function Text066() As String
		Return GetResourceManager().GetString(g.bm(-1097893594), resourceCulture)
	End Function

	Public Shared Function Text067() As String
		Return GetResourceManager().GetString(g.bm(-1097893626), resourceCulture)
	End Function

	Public Shared Function Text068() As String
		Return GetResourceManager().GetString(g.bm(-1097893146), resourceCulture)
	End Function

	Public Shared Function Text069() As String
		' Only the newest value passed to SetCulture matters here. Earlier cultures are not
		' remembered or restored, so each SetCulture fully replaces the previous choice.
		Return GetResourceManager().GetString(g.bm(-1097893184), resourceCulture)
	End Function

	Public Shared Function Text070() As String
		' The members that follow mix texts and images, but all of them read from the same manager
		' and culture. Where a member sits in the class has no effect on its lookup.
		Return GetResourceManager().GetString(g.bm(-1097893157), resourceCulture)
	End Function

	''' <summary>
	''' Each ImageNN accessor follows this shape. It looks up an object by name with the same
	''' culture fallback as the texts, so a culture can replace an image only by shipping its own
	''' entry under the same name. If no culture in the chain has the entry, the result is Nothing,
	''' and the caller must handle a missing image.
	''' </summary>
	Public Shared Function Image01() As System.Drawing.Bitmap
		' GetObject is used rather than GetString because the entry is a serialized object, not
		' text. A string entry stored under this name would also come back here and only fail at
		' the cast below.
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893204), resourceCulture)
		' Option Strict On forbids the implicit narrowing from Object, so the explicit CType is
		' required. A Nothing result passes through as Nothing. An entry of any other type, such
		' as an icon or a byte array, throws InvalidCastException here, so changing an image's
		' stored type in the resx needs a matching change to this return type.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	''' <summary>
	''' Returns Nothing rather than raising an error when no table holds the entry. The cast passes
	''' Nothing through, so the caller can detect the absence only by checking the result.
	''' </summary>
	Public Shared Function Image02() As System.Drawing.Bitmap
		' GetObject uses the same fallback as GetString. For pt-BR it tries pt-BR, pt and then
		' neutral, so an image can be localised for a few cultures while the neutral one covers
		' the rest.
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893246), resourceCulture)
		' The cast is the only type check. If one satellite stores a different object type under
		' this name, InvalidCastException appears only while that culture is active, and every
		' other language keeps working.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image03() As System.Drawing.Bitmap
		' The object comes back exactly as the resource reader produced it. No resizing, format
		' conversion or validation of the bitmap happens before it reaches the caller.
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893226), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text071() As String
		' Texts and images share one key space in each resx file. This text's name and the names
		' of the neighbouring images must all be different within each table.
		Return GetResourceManager().GetString(g.bm(-1097893276), resourceCulture)
	End Function

	Public Shared Function Text072() As String
		Return GetResourceManager().GetString(g.bm(-1097893311), resourceCulture)
	End Function

	Public Shared Function Text073() As String
		Return GetResourceManager().GetString(g.bm(-1097893285), resourceCulture)
	End Function

	Public Shared Function Image04() As System.Drawing.Bitmap
		' This name must exist in the neutral table for every culture to get an image. An image
		' present only in a satellite leaves all other languages with Nothing.
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893321), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image05() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893362), resourceCulture)
		' Worked case: culture Nothing and thread UI culture ja-JP, so GetObject tries ja-JP, ja,
		' then neutral. A ja satellite holding this name supplies the picture for both ja-JP and
		' plain ja.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image06() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892893), resourceCulture)
		' The return type is System.Drawing.Bitmap, so the project needs the System.Drawing
		' reference for this member to compile, whichever toolkit the caller uses for drawing.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text074() As String
		Return GetResourceManager().GetString(g.bm(-1097892876), resourceCulture)
	End Function

	Public Shared Function Image07() As System.Drawing.Bitmap
		' After SetCulture(CultureInfo.InvariantCulture), GetObject reads only the neutral table.
		' Every screen then gets the same image regardless of the thread's culture.
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892914), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text075() As String
		' This call and the image calls around it can run in any order. None reads a value left by
		' another, and whichever runs first creates the manager for all.
		Return GetResourceManager().GetString(g.bm(-1097892952), resourceCulture)
	End Function

	Public Shared Function Image08() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892985), resourceCulture)
		' If an image entry cannot be read back into an object, the exception comes from
		' GetObject, before the cast. The caller then sees the reader's error rather than
		' InvalidCastException.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image09() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892972), resourceCulture)
		' A Bitmap kept by a caller stays the image of the culture that was in effect when it was
		' read. This function must be called again after SetCulture for a localised image to
		' appear.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text076() As String
		' Worked case: String.Format(Text076(), 3) with a stored text of "{0} items" gives "3
		' items". If a translation omits {0}, the value is dropped silently; if it refers to {1},
		' String.Format throws FormatException.
		Return GetResourceManager().GetString(g.bm(-1097893010), resourceCulture)
	End Function

	Public Shared Function Text077() As String
		Return GetResourceManager().GetString(g.bm(-1097893046), resourceCulture)
	End Function

	Public Shared Function Image10() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893032), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image11() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893070), resourceCulture)
		' Image names are matched case-sensitively, the same way as text names. An image key
		' renamed only in capitalisation is no longer found, and Nothing comes back.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image12() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097893107), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image13() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892635), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image14() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892614), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text078() As String
		' Worked case: SetCulture(New CultureInfo("es-MX")), then a call here tries es-MX, es and
		' neutral. Calling SetCulture(Nothing) afterwards makes the next call follow the thread's
		' UI culture again.
		Return GetResourceManager().GetString(g.bm(-1097892660), resourceCulture)
	End Function

	Public Shared Function Text079() As String
		Return GetResourceManager().GetString(g.bm(-1097892704), resourceCulture)
	End Function

	Public Shared Function Image15() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892673), resourceCulture)
		' Assigning this result to a variable of type Image is a widening conversion, so Option
		' Strict On needs no cast for it. Assigning it to anything more specific than Bitmap would
		' need one.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text080() As String
		' The result changes with the culture, so comparing it with a literal to decide behaviour
		' gives different outcomes in other languages. Such decisions need something that does not
		' depend on the culture.
		Return GetResourceManager().GetString(g.bm(-1097892720), resourceCulture)
	End Function

	Public Shared Function Image16() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892760), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text081() As String
		' Once SetCulture has stored a value, later changes to the thread's UI culture are ignored
		' by this call. Only SetCulture(Nothing) hands control back to the thread culture.
		Return GetResourceManager().GetString(g.bm(-1097892800), resourceCulture)
	End Function

	Public Shared Function Text082() As String
		Return GetResourceManager().GetString(g.bm(-1097892769), resourceCulture)
	End Function

	Public Shared Function Text083() As String
		Return GetResourceManager().GetString(g.bm(-1097892814), resourceCulture)
	End Function

	Public Shared Function Text084() As String
		Return GetResourceManager().GetString(g.bm(-1097892857), resourceCulture)
	End Function

	Public Shared Function Text085() As String
		' No default text is substituted when the lookup fails. The Nothing from GetString is
		' returned as is, so any fallback wording has to come from the caller.
		Return GetResourceManager().GetString(g.bm(-1097892843), resourceCulture)
	End Function

	Public Shared Function Image17() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892369), resourceCulture)
		' Bitmap is a reference type, so the result can be Nothing. A caller reading Width on a
		' missing image gets NullReferenceException.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text086() As String
		' A screen that shows this text together with an image from a neighbouring accessor reads
		' the culture separately for each call. A SetCulture between the two calls can pair a text
		' and an image from different languages.
		Return GetResourceManager().GetString(g.bm(-1097892356), resourceCulture)
	End Function

	Public Shared Function Image18() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892396), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image19() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892433), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image20() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892474), resourceCulture)
		' GetObject does not report which culture supplied the image. Code that must know whether
		' a localised picture exists has to query the manager's resource sets itself.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text087() As String
		' Nothing is done here for right-to-left languages. Text direction and alignment are left
		' to the screen that displays the text.
		Return GetResourceManager().GetString(g.bm(-1097892457), resourceCulture)
	End Function

	Public Shared Function Image21() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892504), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text088() As String
		Return GetResourceManager().GetString(g.bm(-1097892483), resourceCulture)
	End Function

	Public Shared Function Image22() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892521), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text089() As String
		Return GetResourceManager().GetString(g.bm(-1097892575), resourceCulture)
	End Function

	Public Shared Function Image23() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892560), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text090() As String
		' With a culture stored through SetCulture, this returns the same text on any thread. The
		' calling thread matters only while the culture is Nothing.
		Return GetResourceManager().GetString(g.bm(-1097892604), resourceCulture)
	End Function

	Public Shared Function Image24() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892578), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text091() As String
		' Worked case: SetCulture(nl-BE) with satellites only for nl-NL and neutral. nl-BE's chain
		' is nl-BE, nl, neutral and never reaches nl-NL, so the neutral text appears unless an nl
		' satellite exists.
		Return GetResourceManager().GetString(g.bm(-1097892111), resourceCulture)
	End Function

	Public Shared Function Image25() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892149), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text092() As String
		Return GetResourceManager().GetString(g.bm(-1097892140), resourceCulture)
	End Function

	Public Shared Function Image26() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892178), resourceCulture)
		' A request for an image the current culture does not localise still walks the whole chain
		' before settling on the neutral image. The first such walk for a culture also loads that
		' culture's satellite, if one exists.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image27() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892221), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text093() As String
		Return GetResourceManager().GetString(g.bm(-1097892207), resourceCulture)
	End Function

	Public Shared Function Text094() As String
		Return GetResourceManager().GetString(g.bm(-1097892246), resourceCulture)
	End Function

	Public Shared Function Image28() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892231), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text095() As String
		Return GetResourceManager().GetString(g.bm(-1097892276), resourceCulture)
	End Function

	Public Shared Function Image29() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892320), resourceCulture)
		' The cast runs after the lookup has finished, and a single GetObject returns a single
		' entry. The image therefore comes wholly from one table, even if the culture changes
		' while the call is running.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text096() As String
		Return GetResourceManager().GetString(g.bm(-1097892294), resourceCulture)
	End Function

	Public Shared Function Image30() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097892340), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image31() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097891868), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image32() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097891842), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image33() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097891887), resourceCulture)
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Image34() As System.Drawing.Bitmap
		Dim obj As Object = GetResourceManager().GetObject(g.bm(-1097891921), resourceCulture)
		' The image accessors in this run differ only in the name they pass. Removing one entry
		' from the resx affects only calls to that accessor, which then return Nothing.
		Return CType(obj, System.Drawing.Bitmap)
	End Function

	Public Shared Function Text097() As String
		Return GetResourceManager().GetString(g.bm(-1097891966), resourceCulture)
	End Function

	Public Shared Function Text098() As String
		Return GetResourceManager().GetString(g.bm(-1097891948), resourceCulture)
	End Function

	''' <summary>
	''' Unlike the TextNNN functions, the entries for the language selection window are exposed as
	''' ReadOnly properties. WPF markup such as x:Static, and binding paths, can refer to Shared
	''' properties and fields but not to functions. Turning any of these into a function would break
	''' such references, and the break would only show when the XAML loads. The Get runs a fresh
	''' lookup on every read, so a reference evaluated after SetCulture picks up the new language,
	''' while one evaluated earlier keeps its value.
	''' </summary>
	Public Shared ReadOnly Property LanguageSelectButtonCancel() As String
		Get
			' The same fallback and Nothing-on-missing rules as the TextNNN functions apply. A
			' property getter that returns Nothing gives a bound element an empty value instead of
			' raising an error, so a missing entry here shows up as blank text, not an exception.
			Return GetResourceManager().GetString(g.bm(-1097891981), resourceCulture)
		End Get
	End Property

	''' <summary>
	''' There is no setter, so a binding to this property must be OneWay or OneTime. WPF rejects a
	''' TwoWay binding to a read-only property when the binding is activated.
	''' </summary>
	Public Shared ReadOnly Property LanguageSelectButtonOk() As String
		Get
			' WPF refreshes Shared properties only through a shared change event such as
			' StaticPropertyChanged. This class declares none, so a bound caption keeps its text
			' after SetCulture until the binding is evaluated again.
			Return GetResourceManager().GetString(g.bm(-1097892014), resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property LanguageSelectTextBlockDescription() As String
		Get
			' An x:Static reference resolves when the markup loads, so the description shown is
			' the one current at that moment. A new instance of the window loads its markup again
			' and reads the current text.
			Return GetResourceManager().GetString(g.bm(-1097892051), resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property LanguageSelectTextBlockSelectLanguage() As String
		Get
			' From code, this is read as Resources.LanguageSelectTextBlockSelectLanguage with no
			' parentheses. Each read repeats the lookup.
			Return GetResourceManager().GetString(g.bm(-1097892076), resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Read when the language selection window is built. If that happens before SetCulture, the
	''' title follows the thread's UI culture, not the language about to be chosen.
	''' </summary>
	Public Shared ReadOnly Property LanguageSelectTitle() As String
		Get
			Return GetResourceManager().GetString(g.bm(-1097899840), resourceCulture)
		End Get
	End Property

	Public Shared Function Text099() As String
		' After SetCulture, texts read through functions like this one show the new language at
		' their next call. Markup references to the properties above change only when they are
		' evaluated again.
		Return GetResourceManager().GetString(g.bm(-1097899810), resourceCulture)
	End Function

	Public Shared Function Text100() As String
		Return GetResourceManager().GetString(g.bm(-1097899860), resourceCulture)
	End Function

	Public Shared Function Text101() As String
		Return GetResourceManager().GetString(g.bm(-1097899900), resourceCulture)
	End Function

	Public Shared Function Text102() As String
		' Worked case: thread UI culture sv-SE, culture Nothing, and satellites for sv and fi.
		' This call tries sv-SE (absent), then sv (present), and returns Swedish text without
		' touching fi.
		Return GetResourceManager().GetString(g.bm(-1097899876), resourceCulture)
	End Function

	Public Shared Function Text103() As String
		Return GetResourceManager().GetString(g.bm(-1097899911), resourceCulture)
	End Function

	Public Shared Function Text104() As String
		Return GetResourceManager().GetString(g.bm(-1097899950), resourceCulture)
	End Function

	Public Shared Function Text105() As String
		Return GetResourceManager().GetString(g.bm(-1097899983), resourceCulture)
	End Function

	Public Shared Function Text106() As String
		Return GetResourceManager().GetString(g.bm(-1097900024), resourceCulture)
	End Function

	Public Shared Function Text107() As String
		Return GetResourceManager().GetString(g.bm(-1097899548), resourceCulture)
	End Function

	Public Shared Function Text108() As String
		Return GetResourceManager().GetString(g.bm(-1097899573), resourceCulture)
	End Function

	Public Shared Function Text109() As String
		Return GetResourceManager().GetString(g.bm(-1097899611), resourceCulture)
	End Function

	Public Shared Function Text110() As String
		' The lookup does not depend on any window, dispatcher or UI thread, only on the manager
		' and the culture. A call here works even before any screen exists.
		Return GetResourceManager().GetString(g.bm(-1097899646), resourceCulture)
	End Function

	Public Shared Function Text111() As String
		Return GetResourceManager().GetString(g.bm(-1097899617), resourceCulture)
	End Function

	Public Shared Function Text112() As String
		Return GetResourceManager().GetString(g.bm(-1097899662), resourceCulture)
	End Function

	Public Shared Function Text113() As String
		Return GetResourceManager().GetString(g.bm(-1097899706), resourceCulture)
	End Function

	Public Shared Function Text114() As String
		' Cultures in the chain are tried in order, and the search stops at the first hit. For a
		' chain such as fr-BE, fr, neutral, at most three tables are consulted for this name.
		Return GetResourceManager().GetString(g.bm(-1097899687), resourceCulture)
	End Function

	Public Shared Function Text115() As String
		Return GetResourceManager().GetString(g.bm(-1097899732), resourceCulture)
	End Function

	Public Shared Function Text116() As String
		Return GetResourceManager().GetString(g.bm(-1097899769), resourceCulture)
	End Function

	Public Shared Function Text117() As String
		Return GetResourceManager().GetString(g.bm(-1097899750), resourceCulture)
	End Function

	Public Shared Function Text118() As String
		' If the assembly ships no satellites, every call here returns the neutral text whatever
		' culture is set, because each culture in the chain is treated as empty.
		Return GetResourceManager().GetString(g.bm(-1097899283), resourceCulture)
	End Function

	Public Shared Function Text119() As String
		Return GetResourceManager().GetString(g.bm(-1097899328), resourceCulture)
	End Function

	Public Shared Function Text120() As String
		Return GetResourceManager().GetString(g.bm(-1097899308), resourceCulture)
	End Function

	Public Shared Function Text121() As String
		Return GetResourceManager().GetString(g.bm(-1097899352), resourceCulture)
	End Function

	Public Shared Function Text122() As String
		' The text never comes from a culture outside the chain. With SetCulture(en-GB) and only
		' an en-US satellite, the chain en-GB, en, neutral skips en-US, so en-US wording never
		' appears.
		Return GetResourceManager().GetString(g.bm(-1097899332), resourceCulture)
	End Function

	Public Shared Function Text123() As String
		Return GetResourceManager().GetString(g.bm(-1097899376), resourceCulture)
	End Function

	Public Shared Function Text124() As String
		Return GetResourceManager().GetString(g.bm(-1097899420), resourceCulture)
	End Function

	Public Shared Function Text125() As String
		Return GetResourceManager().GetString(g.bm(-1097899400), resourceCulture)
	End Function

	Public Shared Function Text126() As String
		' There is no overload that takes a culture, so a caller cannot ask for a specific
		' language for one call here. For that it must use GetResourceManager and pass its own
		' culture.
		Return GetResourceManager().GetString(g.bm(-1097899444), resourceCulture)
	End Function

	Public Shared Function Text127() As String
		Return GetResourceManager().GetString(g.bm(-1097899488), resourceCulture)
	End Function

	Public Shared Function Text128() As String
		Return GetResourceManager().GetString(g.bm(-1097899464), resourceCulture)
	End Function

	Public Shared Function Text129() As String
		Return GetResourceManager().GetString(g.bm(-1097899503), resourceCulture)
	End Function

	Public Shared Function Text130() As String
		' String interpolation and String.Concat both render a Nothing result as empty text.
		' Instance members such as Trim or Split called on a Nothing result throw
		' NullReferenceException.
		Return GetResourceManager().GetString(g.bm(-1097899030), resourceCulture)
	End Function

	Public Shared Function Text131() As String
		Return GetResourceManager().GetString(g.bm(-1097899069), resourceCulture)
	End Function

	Public Shared Function Text132() As String
		Return GetResourceManager().GetString(g.bm(-1097899052), resourceCulture)
	End Function

	Public Shared Function Text133() As String
		Return GetResourceManager().GetString(g.bm(-1097899091), resourceCulture)
	End Function

	Public Shared Function Text134() As String
		' With IgnoreCase False the key must match exactly, so the current culture's casing rules
		' play no part in matching. The culture only chooses which tables are searched.
		Return GetResourceManager().GetString(g.bm(-1097899132), resourceCulture)
	End Function

	Public Shared Function Text135() As String
		Return GetResourceManager().GetString(g.bm(-1097899166), resourceCulture)
	End Function

	Public Shared Function Text136() As String
		Return GetResourceManager().GetString(g.bm(-1097899144), resourceCulture)
	End Function

	Public Shared Function Text137() As String
		Return GetResourceManager().GetString(g.bm(-1097899177), resourceCulture)
	End Function

	Public Shared Function Text138() As String
		Return GetResourceManager().GetString(g.bm(-1097899218), resourceCulture)
	End Function

	Public Shared Function Text139() As String
		Return GetResourceManager().GetString(g.bm(-1097899259), resourceCulture)
	End Function

	Public Shared Function Text140() As String
		Return GetResourceManager().GetString(g.bm(-1097899236), resourceCulture)
	End Function

	Public Shared Function Text141() As String
		Return GetResourceManager().GetString(g.bm(-1097898757), resourceCulture)
	End Function

	Public Shared Function Text142() As String
		' The embedded tables cannot change while the assembly is loaded. Within one run, the same
		' name and culture always give equal text, so only the culture decides which version
		' appears.
		Return GetResourceManager().GetString(g.bm(-1097898798), resourceCulture)
	End Function

	Public Shared Function Text143() As String
		Return GetResourceManager().GetString(g.bm(-1097898839), resourceCulture)
	End Function

	Public Shared Function Text144() As String
		Return GetResourceManager().GetString(g.bm(-1097898880), resourceCulture)
	End Function

	Public Shared Function Text145() As String
		Return GetResourceManager().GetString(g.bm(-1097898909), resourceCulture)
	End Function

	Public Shared Function Text146() As String
		Return GetResourceManager().GetString(g.bm(-1097898882), resourceCulture)
	End Function

	Public Shared Function Text147() As String
		Return GetResourceManager().GetString(g.bm(-1097898919), resourceCulture)
	End Function

	Public Shared Function Text148() As String
		Return GetResourceManager().GetString(g.bm(-1097898956), resourceCulture)
	End Function

	Public Shared Function Text149() As String
		Return GetResourceManager().GetString(g.bm(-1097898985), resourceCulture)
	End Function

	Public Shared Function Text150() As String
		' A new language needs only a new satellite that uses the same names. This accessor reads
		' it without any change, because nothing here lists the supported cultures.
		Return GetResourceManager().GetString(g.bm(-1097898510), resourceCulture)
	End Function

	Public Shared Function Text151() As String
		Return GetResourceManager().GetString(g.bm(-1097898548), resourceCulture)
	End Function

	Public Shared Function Text152() As String
		Return GetResourceManager().GetString(g.bm(-1097898567), resourceCulture)
	End Function

	Public Shared Function Text153() As String
		Return GetResourceManager().GetString(g.bm(-1097898653), resourceCulture)
	End Function

	Public Shared Function Text154() As String
		' The neutral table ends every chain, so its wording is what users see for any name their
		' culture lacks. Changing neutral wording changes that fallback in every language without
		' its own entry.
		Return GetResourceManager().GetString(g.bm(-1097898679), resourceCulture)
	End Function

	Public Shared Function Text155() As String
		Return GetResourceManager().GetString(g.bm(-1097898698), resourceCulture)
	End Function

	Public Shared Function Text156() As String
		Return GetResourceManager().GetString(g.bm(-1097898728), resourceCulture)
	End Function

	Public Shared Function Text157() As String
		Return GetResourceManager().GetString(g.bm(-1097898299), resourceCulture)
	End Function

	Public Shared Function Text158() As String
		Return GetResourceManager().GetString(g.bm(-1097898321), resourceCulture)
	End Function

	Public Shared Function Text159() As String
		Return GetResourceManager().GetString(g.bm(-1097898350), resourceCulture)
	End Function

	Public Shared Function Text160() As String
		Return GetResourceManager().GetString(g.bm(-1097898370), resourceCulture)
	End Function

	Public Shared Function Text161() As String
		Return GetResourceManager().GetString(g.bm(-1097898458), resourceCulture)
	End Function

	Public Shared Function Text162() As String
		' CultureInfo objects created with the same name are interchangeable here. Calling
		' SetCulture(New CultureInfo("fr")) twice gives identical results, even though the two
		' objects are different references.
		Return GetResourceManager().GetString(g.bm(-1097898482), resourceCulture)
	End Function

	Public Shared Function Text163() As String
		Return GetResourceManager().GetString(g.bm(-1097898000), resourceCulture)
	End Function

	Public Shared Function Text164() As String
		Return GetResourceManager().GetString(g.bm(-1097898018), resourceCulture)
	End Function

	Public Shared Function Text165() As String
		Return GetResourceManager().GetString(g.bm(-1097898111), resourceCulture)
	End Function

	Public Shared Function Text166() As String
		' Satellites are opened only for cultures that actually appear in a chain during some
		' call. A culture that is never requested loads nothing.
		Return GetResourceManager().GetString(g.bm(-1097898136), resourceCulture)
	End Function

	Public Shared Function Text167() As String
		Return GetResourceManager().GetString(g.bm(-1097898155), resourceCulture)
	End Function

	Public Shared Function Text168() As String
		Return GetResourceManager().GetString(g.bm(-1097898238), resourceCulture)
	End Function

	Public Shared Function Text169() As String
		Return GetResourceManager().GetString(g.bm(-1097897755), resourceCulture)
	End Function

	Public Shared Function Text170() As String
		Return GetResourceManager().GetString(g.bm(-1097897786), resourceCulture)
	End Function

	Public Shared Function Text171() As String
		Return GetResourceManager().GetString(g.bm(-1097897818), resourceCulture)
	End Function

	Public Shared Function Text172() As String
		Return GetResourceManager().GetString(g.bm(-1097897850), resourceCulture)
	End Function

	Public Shared Function Text173() As String
		Return GetResourceManager().GetString(g.bm(-1097897881), resourceCulture)
	End Function

	Public Shared Function Text174() As String
		' The manager is shared by every accessor, so a text read here and one read on another
		' screen come from the same loaded tables. No screen has its own copy of the tables.
		Return GetResourceManager().GetString(g.bm(-1097897920), resourceCulture)
	End Function

	Public Shared Function Text175() As String
		Return GetResourceManager().GetString(g.bm(-1097897951), resourceCulture)
	End Function

	Public Shared Function Text176() As String
		Return GetResourceManager().GetString(g.bm(-1097897982), resourceCulture)
	End Function

	Public Shared Function Text177() As String
		Return GetResourceManager().GetString(g.bm(-1097897501), resourceCulture)
	End Function

	Public Shared Function Text178() As String
		' A trailing newline or space in a translation reaches the caller unchanged. Layout
		' differences between languages can come from such characters in the entries rather than
		' from this code.
		Return GetResourceManager().GetString(g.bm(-1097897476), resourceCulture)
	End Function

	Public Shared Function Text179() As String
		Return GetResourceManager().GetString(g.bm(-1097897507), resourceCulture)
	End Function

	Public Shared Function Text180() As String
		Return GetResourceManager().GetString(g.bm(-1097897538), resourceCulture)
	End Function

	Public Shared Function Text181() As String
		Return GetResourceManager().GetString(g.bm(-1097897569), resourceCulture)
	End Function

	Public Shared Function Text182() As String
		' Worked case: SetCulture(it-CH) with an it-CH entry present. The call returns at the
		' first step and never looks at it or at the neutral table.
		Return GetResourceManager().GetString(g.bm(-1097897608), resourceCulture)
	End Function

	Public Shared Function Text183() As String
		Return GetResourceManager().GetString(g.bm(-1097897639), resourceCulture)
	End Function

	Public Shared Function Text184() As String
		Return GetResourceManager().GetString(g.bm(-1097897670), resourceCulture)
	End Function

	Public Shared Function Text185() As String
		Return GetResourceManager().GetString(g.bm(-1097897700), resourceCulture)
	End Function

	Public Shared Function Text186() As String
		' Text written to logs or files through this accessor is the localised text, not a fixed
		' key. Records written in one language keep that language after a switch.
		Return GetResourceManager().GetString(g.bm(-1097897272), resourceCulture)
	End Function

	Public Shared Function Text187() As String
		Return GetResourceManager().GetString(g.bm(-1097897297), resourceCulture)
	End Function

	Public Shared Function Text188() As String
		Return GetResourceManager().GetString(g.bm(-1097897330), resourceCulture)
	End Function

	Public Shared Function Text189() As String
		Return GetResourceManager().GetString(g.bm(-1097897364), resourceCulture)
	End Function

	Public Shared Function Text190() As String
		' Reading texts never writes resourceCulture, and writes resourceMan only when creating
		' it. A lookup here cannot change what any other accessor returns.
		Return GetResourceManager().GetString(g.bm(-1097897390), resourceCulture)
	End Function

	Public Shared Function Text191() As String
		Return GetResourceManager().GetString(g.bm(-1097897418), resourceCulture)
	End Function

	Public Shared Function Text192() As String
		Return GetResourceManager().GetString(g.bm(-1097897446), resourceCulture)
	End Function

	Public Shared Function Text193() As String
		Return GetResourceManager().GetString(g.bm(-1097896962), resourceCulture)
	End Function

	Public Shared Function Text194() As String
		Return GetResourceManager().GetString(g.bm(-1097896996), resourceCulture)
	End Function

	Public Shared Function Text195() As String
		Return GetResourceManager().GetString(g.bm(-1097897088), resourceCulture)
	End Function

	Public Shared Function Text196() As String
		Return GetResourceManager().GetString(g.bm(-1097897116), resourceCulture)
	End Function

	Public Shared Function Text197() As String
		Return GetResourceManager().GetString(g.bm(-1097897144), resourceCulture)
	End Function

	Public Shared Function Text198() As String
		' A field initialised from this call elsewhere keeps the language that was active when the
		' initialiser ran. Later SetCulture calls do not update it.
		Return GetResourceManager().GetString(g.bm(-1097897170), resourceCulture)
	End Function

	Public Shared Function Text199() As String
		Return GetResourceManager().GetString(g.bm(-1097897198), resourceCulture)
	End Function

	Public Shared Function Text200() As String
		Return GetResourceManager().GetString(g.bm(-1097896714), resourceCulture)
	End Function

	Public Shared Function Text201() As String
		Return GetResourceManager().GetString(g.bm(-1097896742), resourceCulture)
	End Function

	Public Shared Function Text202() As String
		' Using this text as a dictionary key or file name ties that key to the active language.
		' The same item gets a different key after a language switch.
		Return GetResourceManager().GetString(g.bm(-1097896776), resourceCulture)
	End Function

	Public Shared Function Text203() As String
		Return GetResourceManager().GetString(g.bm(-1097896802), resourceCulture)
	End Function

	Public Shared Function Text204() As String
		Return GetResourceManager().GetString(g.bm(-1097896836), resourceCulture)
	End Function

	Public Shared Function Text205() As String
		Return GetResourceManager().GetString(g.bm(-1097896926), resourceCulture)
	End Function

	Public Shared Function Text206() As String
		Return GetResourceManager().GetString(g.bm(-1097896960), resourceCulture)
	End Function

	Public Shared Function Text207() As String
		Return GetResourceManager().GetString(g.bm(-1097896474), resourceCulture)
	End Function

	Public Shared Function Text208() As String
		Return GetResourceManager().GetString(g.bm(-1097896507), resourceCulture)
	End Function

	Public Shared Function Text209() As String
		Return GetResourceManager().GetString(g.bm(-1097896534), resourceCulture)
	End Function

	Public Shared Function Text210() As String
		' Worked case: thread UI culture ru-RU, SetCulture never called, and only the neutral
		' table present. The chain ru-RU, ru, neutral yields the neutral text, and the two missing
		' satellites raise no exception.
		Return GetResourceManager().GetString(g.bm(-1097896561), resourceCulture)
	End Function

	Public Shared Function Text211() As String
		Return GetResourceManager().GetString(g.bm(-1097896596), resourceCulture)
	End Function

	Public Shared Function Text212() As String
		Return GetResourceManager().GetString(g.bm(-1097896622), resourceCulture)
	End Function

	Public Shared Function Text213() As String
		Return GetResourceManager().GetString(g.bm(-1097896656), resourceCulture)
	End Function

	Public Shared Function Text214() As String
		Return GetResourceManager().GetString(g.bm(-1097896681), resourceCulture)
	End Function

	Public Shared Function Text215() As String
		Return GetResourceManager().GetString(g.bm(-1097896202), resourceCulture)
	End Function

	Public Shared Function Text216() As String
		Return GetResourceManager().GetString(g.bm(-1097896235), resourceCulture)
	End Function

	Public Shared Function Text217() As String
		Return GetResourceManager().GetString(g.bm(-1097896268), resourceCulture)
	End Function

	Public Shared Function Text218() As String
		' The parent chain comes from the CultureInfo itself, not from anything in this class. A
		' regional culture therefore reaches its language and then the neutral table before the
		' lookup gives up.
		Return GetResourceManager().GetString(g.bm(-1097896293), resourceCulture)
	End Function

	Public Shared Function Text219() As String
		Return GetResourceManager().GetString(g.bm(-1097896328), resourceCulture)
	End Function

	Public Shared Function Text220() As String
		Return GetResourceManager().GetString(g.bm(-1097896355), resourceCulture)
	End Function

	Public Shared Function Text221() As String
		Return GetResourceManager().GetString(g.bm(-1097896446), resourceCulture)
	End Function

	Public Shared Function Text222() As String
		' A number stored in the text is still text. Converting it with CInt or Integer.Parse uses
		' the caller's culture rules, so a translation that writes the number differently can make
		' the conversion throw.
		Return GetResourceManager().GetString(g.bm(-1097895967), resourceCulture)
	End Function

	Public Shared Function Text223() As String
		Return GetResourceManager().GetString(g.bm(-1097895994), resourceCulture)
	End Function

	Public Shared Function Text224() As String
		Return GetResourceManager().GetString(g.bm(-1097896021), resourceCulture)
	End Function

	Public Shared Function Text225() As String
		Return GetResourceManager().GetString(g.bm(-1097896056), resourceCulture)
	End Function

	Public Shared Function Text226() As String
		Return GetResourceManager().GetString(g.bm(-1097896081), resourceCulture)
	End Function

	Public Shared Function Text227() As String
		Return GetResourceManager().GetString(g.bm(-1097896116), resourceCulture)
	End Function

	Public Shared Function Text228() As String
		Return GetResourceManager().GetString(g.bm(-1097896143), resourceCulture)
	End Function

	Public Shared Function Text229() As String
		Return GetResourceManager().GetString(g.bm(-1097896169), resourceCulture)
	End Function

	Public Shared Function Text230() As String
		' The members from here on follow the same pattern with different names. Their place in
		' the class does not affect which entry is read or when entries are loaded.
		Return GetResourceManager().GetString(g.bm(-1097903884), resourceCulture)
	End Function

	Public Shared Function Text231() As String
		Return GetResourceManager().GetString(g.bm(-1097903911), resourceCulture)
	End Function

	Public Shared Function Text232() As String
		Return GetResourceManager().GetString(g.bm(-1097903938), resourceCulture)
	End Function

	Public Shared Function Text233() As String
		Return GetResourceManager().GetString(g.bm(-1097904029), resourceCulture)
	End Function

	Public Shared Function Text234() As String
		' A satellite is loaded at the first call that needs it. The first lookup after SetCulture
		' to a new language may therefore take longer than later ones, wherever in the program
		' that call happens.
		Return GetResourceManager().GetString(g.bm(-1097904064), resourceCulture)
	End Function

	Public Shared Function Text235() As String
		Return GetResourceManager().GetString(g.bm(-1097904091), resourceCulture)
	End Function

	Public Shared Function Text236() As String
		Return GetResourceManager().GetString(g.bm(-1097904118), resourceCulture)
	End Function

	Public Shared Function Text237() As String
		Return GetResourceManager().GetString(g.bm(-1097903633), resourceCulture)
	End Function

	Public Shared Function Text238() As String
		Return GetResourceManager().GetString(g.bm(-1097903668), resourceCulture)
	End Function

	Public Shared Function Text239() As String
		Return GetResourceManager().GetString(g.bm(-1097903695), resourceCulture)
	End Function

	Public Shared Function Text240() As String
		Return GetResourceManager().GetString(g.bm(-1097903721), resourceCulture)
	End Function

	Public Shared Function Text241() As String
		Return GetResourceManager().GetString(g.bm(-1097903756), resourceCulture)
	End Function

	Public Shared Function Text242() As String
		' Worked case: SetCulture(New CultureInfo("fr-FR")) with an fr satellite that lacks this
		' name. The chain fr-FR, fr finds nothing, and the neutral text appears next to French
		' texts from other accessors.
		Return GetResourceManager().GetString(g.bm(-1097903783), resourceCulture)
	End Function

	Public Shared Function Text243() As String
		Return GetResourceManager().GetString(g.bm(-1097903810), resourceCulture)
	End Function

	Public Shared Function Text244() As String
		Return GetResourceManager().GetString(g.bm(-1097903389), resourceCulture)
	End Function

	Public Shared Function Text245() As String
		Return GetResourceManager().GetString(g.bm(-1097903424), resourceCulture)
	End Function

	Public Shared Function Text246() As String
		' The function takes no culture, so a test that needs a particular language must call
		' SetCulture before reading. It should then restore the earlier GetCulture value, or later
		' tests see the changed language.
		Return GetResourceManager().GetString(g.bm(-1097903450), resourceCulture)
	End Function

	Public Shared Function Text247() As String
		Return GetResourceManager().GetString(g.bm(-1097903484), resourceCulture)
	End Function

	Public Shared Function Text248() As String
		Return GetResourceManager().GetString(g.bm(-1097903510), resourceCulture)
	End Function

	Public Shared Function Text249() As String
		Return GetResourceManager().GetString(g.bm(-1097903544), resourceCulture)
	End Function

	Public Shared Function Text250() As String
		Return GetResourceManager().GetString(g.bm(-1097903570), resourceCulture)
	End Function

	Public Shared Function Text251() As String
		Return GetResourceManager().GetString(g.bm(-1097903604), resourceCulture)
	End Function

	Public Shared Function Text252() As String
		Return GetResourceManager().GetString(g.bm(-1097903118), resourceCulture)
	End Function

	Public Shared Function Text253() As String
		Return GetResourceManager().GetString(g.bm(-1097903148), resourceCulture)
	End Function

	Public Shared Function Text254() As String
		' An unsupported culture name cannot fail here, because the culture is already a
		' CultureInfo when it arrives. An invalid name fails earlier, when the CultureInfo is
		' constructed.
		Return GetResourceManager().GetString(g.bm(-1097903170), resourceCulture)
	End Function

	Public Shared Function Text255() As String
		Return GetResourceManager().GetString(g.bm(-1097903202), resourceCulture)
	End Function

	Public Shared Function Text256() As String
		Return GetResourceManager().GetString(g.bm(-1097903235), resourceCulture)
	End Function

	Public Shared Function Text257() As String
		Return GetResourceManager().GetString(g.bm(-1097903267), resourceCulture)
	End Function

	Public Shared Function Text258() As String
		' The thread's CurrentCulture, which governs number and date formatting, plays no part
		' here. Only the UI culture or the stored culture selects the language.
		Return GetResourceManager().GetString(g.bm(-1097903299), resourceCulture)
	End Function

	Public Shared Function Text259() As String
		Return GetResourceManager().GetString(g.bm(-1097903331), resourceCulture)
	End Function

	Public Shared Function Text260() As String
		Return GetResourceManager().GetString(g.bm(-1097902851), resourceCulture)
	End Function

	Public Shared Function Text261() As String
		Return GetResourceManager().GetString(g.bm(-1097902883), resourceCulture)
	End Function

	Public Shared Function Text262() As String
		Return GetResourceManager().GetString(g.bm(-1097902915), resourceCulture)
	End Function

	Public Shared Function Text263() As String
		Return GetResourceManager().GetString(g.bm(-1097902947), resourceCulture)
	End Function

	Public Shared Function Text264() As String
		Return GetResourceManager().GetString(g.bm(-1097902979), resourceCulture)
	End Function

	Public Shared Function Text265() As String
		Return GetResourceManager().GetString(g.bm(-1097903011), resourceCulture)
	End Function

	Public Shared Function Text266() As String
		' Worked case: a culture whose chain is fr-CH, fr, neutral, with entries in all three
		' tables, returns the fr-CH text. Deleting the fr-CH entry makes it return the fr text
		' with no code change.
		Return GetResourceManager().GetString(g.bm(-1097903043), resourceCulture)
	End Function

	Public Shared Function Text267() As String
		Return GetResourceManager().GetString(g.bm(-1097903075), resourceCulture)
	End Function

	Public Shared Function Text268() As String
		Return GetResourceManager().GetString(g.bm(-1097902595), resourceCulture)
	End Function

	Public Shared Function Text269() As String
		Return GetResourceManager().GetString(g.bm(-1097902685), resourceCulture)
	End Function

	Public Shared Function Text270() As String
		Return GetResourceManager().GetString(g.bm(-1097902720), resourceCulture)
	End Function

	Public Shared Function Text271() As String
		Return GetResourceManager().GetString(g.bm(-1097902747), resourceCulture)
	End Function

	Public Shared Function Text272() As String
		Return GetResourceManager().GetString(g.bm(-1097902774), resourceCulture)
	End Function

	Public Shared Function Text273() As String
		Return GetResourceManager().GetString(g.bm(-1097902801), resourceCulture)
	End Function

	Public Shared Function Text274() As String
		' If the neutral table lacks this name but a satellite has it, text comes back only for
		' the languages that reach that satellite. Every other language gets Nothing from this
		' call.
		Return GetResourceManager().GetString(g.bm(-1097902836), resourceCulture)
	End Function

	Public Shared Function Text275() As String
		Return GetResourceManager().GetString(g.bm(-1097902351), resourceCulture)
	End Function

	Public Shared Function Text276() As String
		Return GetResourceManager().GetString(g.bm(-1097902377), resourceCulture)
	End Function

	Public Shared Function Text277() As String
		Return GetResourceManager().GetString(g.bm(-1097902405), resourceCulture)
	End Function

	Public Shared Function Text278() As String
		Return GetResourceManager().GetString(g.bm(-1097902433), resourceCulture)
	End Function

	Public Shared Function Text279() As String
		Return GetResourceManager().GetString(g.bm(-1097902525), resourceCulture)
	End Function

	Public Shared Function Text280() As String
		Return GetResourceManager().GetString(g.bm(-1097902559), resourceCulture)
	End Function

	Public Shared Function Text281() As String
		Return GetResourceManager().GetString(g.bm(-1097902585), resourceCulture)
	End Function

	Public Shared Function Text282() As String
		' The name is fixed in each accessor when it is built. Code cannot redirect this function
		' to another entry at run time; it can only change which culture's table supplies the
		' text.
		Return GetResourceManager().GetString(g.bm(-1097902107), resourceCulture)
	End Function

	Public Shared Function Text283() As String
		Return GetResourceManager().GetString(g.bm(-1097902133), resourceCulture)
	End Function

	Public Shared Function Text284() As String
		Return GetResourceManager().GetString(g.bm(-1097902161), resourceCulture)
	End Function

	Public Shared Function Text285() As String
		Return GetResourceManager().GetString(g.bm(-1097902189), resourceCulture)
	End Function

	Public Shared Function Text286() As String
		Return GetResourceManager().GetString(g.bm(-1097902217), resourceCulture)
	End Function

	Public Shared Function Text287() As String
		Return GetResourceManager().GetString(g.bm(-1097902251), resourceCulture)
	End Function

	Public Shared Function Text288() As String
		Return GetResourceManager().GetString(g.bm(-1097902279), resourceCulture)
	End Function

	Public Shared Function Text289() As String
		Return GetResourceManager().GetString(g.bm(-1097902307), resourceCulture)
	End Function

	Public Shared Function Text290() As String
		' Entries may contain characters that mean something elsewhere, such as ampersands in menu
		' captions or braces for String.Format. This accessor returns them unescaped.
		Return GetResourceManager().GetString(g.bm(-1097901887), resourceCulture)
	End Function

	Public Shared Function Text291() As String
		Return GetResourceManager().GetString(g.bm(-1097901913), resourceCulture)
	End Function

	Public Shared Function Text292() As String
		Return GetResourceManager().GetString(g.bm(-1097901941), resourceCulture)
	End Function

	Public Shared Function Text293() As String
		Return GetResourceManager().GetString(g.bm(-1097901969), resourceCulture)
	End Function

	Public Shared Function Text294() As String
		Return GetResourceManager().GetString(g.bm(-1097901997), resourceCulture)
	End Function

	Public Shared Function Text295() As String
		Return GetResourceManager().GetString(g.bm(-1097902031), resourceCulture)
	End Function

	Public Shared Function Text296() As String
		Return GetResourceManager().GetString(g.bm(-1097902058), resourceCulture)
	End Function

	Public Shared Function Text297() As String
		Return GetResourceManager().GetString(g.bm(-1097901573), resourceCulture)
	End Function

	Public Shared Function Text298() As String
		' A regional culture with no satellite of its own, such as en-ZA when only an en satellite
		' exists, still gets that English text here through the parent step.
		Return GetResourceManager().GetString(g.bm(-1097901608), resourceCulture)
	End Function

	Public Shared Function Text299() As String
		Return GetResourceManager().GetString(g.bm(-1097901635), resourceCulture)
	End Function

	Public Shared Function Text300() As String
		Return GetResourceManager().GetString(g.bm(-1097901726), resourceCulture)
	End Function

	Public Shared Function Text301() As String
		Return GetResourceManager().GetString(g.bm(-1097901753), resourceCulture)
	End Function

	Public Shared Function Text302() As String
		' GetString always receives both arguments; the name-only overload is not used. Whenever a
		' culture has been stored, it governs this lookup rather than the thread culture.
		Return GetResourceManager().GetString(g.bm(-1097901788), resourceCulture)
	End Function

	Public Shared Function Text303() As String
		Return GetResourceManager().GetString(g.bm(-1097901815), resourceCulture)
	End Function

	Public Shared Function Text304() As String
		Return GetResourceManager().GetString(g.bm(-1097901326), resourceCulture)
	End Function

	Public Shared Function Text305() As String
		Return GetResourceManager().GetString(g.bm(-1097901358), resourceCulture)
	End Function

	Public Shared Function Text306() As String
		Return GetResourceManager().GetString(g.bm(-1097901382), resourceCulture)
	End Function

	Public Shared Function Text307() As String
		Return GetResourceManager().GetString(g.bm(-1097901416), resourceCulture)
	End Function

	Public Shared Function Text308() As String
		Return GetResourceManager().GetString(g.bm(-1097901442), resourceCulture)
	End Function

	Public Shared Function Text309() As String
		Return GetResourceManager().GetString(g.bm(-1097901476), resourceCulture)
	End Function

	Public Shared Function Text310() As String
		' When a screen shows this text next to a number, only the text follows the chosen
		' language. Numbers formatted with the thread's CurrentCulture keep their own conventions.
		Return GetResourceManager().GetString(g.bm(-1097901566), resourceCulture)
	End Function

	Public Shared Function Text311() As String
		Return GetResourceManager().GetString(g.bm(-1097901088), resourceCulture)
	End Function

	Public Shared Function Text312() As String
		Return GetResourceManager().GetString(g.bm(-1097901114), resourceCulture)
	End Function

	Public Shared Function Text313() As String
		Return GetResourceManager().GetString(g.bm(-1097901148), resourceCulture)
	End Function

	Public Shared Function Text314() As String
		Return GetResourceManager().GetString(g.bm(-1097901174), resourceCulture)
	End Function

	Public Shared Function Text315() As String
		Return GetResourceManager().GetString(g.bm(-1097901208), resourceCulture)
	End Function

	Public Shared Function Text316() As String
		Return GetResourceManager().GetString(g.bm(-1097901234), resourceCulture)
	End Function

	Public Shared Function Text317() As String
		Return GetResourceManager().GetString(g.bm(-1097901268), resourceCulture)
	End Function

	Public Shared Function Text318() As String
		Return GetResourceManager().GetString(g.bm(-1097901296), resourceCulture)
	End Function

	Public Shared Function Text319() As String
		Return GetResourceManager().GetString(g.bm(-1097900812), resourceCulture)
	End Function

	Public Shared Function Text320() As String
		Return GetResourceManager().GetString(g.bm(-1097900833), resourceCulture)
	End Function

	Public Shared Function Text321() As String
		Return GetResourceManager().GetString(g.bm(-1097900928), resourceCulture)
	End Function

	Public Shared Function Text322() As String
		' A text that is identical in every language needs only the neutral entry. Satellites can
		' omit it, and the fallback supplies the same text to every culture.
		Return GetResourceManager().GetString(g.bm(-1097900951), resourceCulture)
	End Function

	Public Shared Function Text323() As String
		Return GetResourceManager().GetString(g.bm(-1097900974), resourceCulture)
	End Function

	Public Shared Function Text324() As String
		Return GetResourceManager().GetString(g.bm(-1097901003), resourceCulture)
	End Function

	Public Shared Function Text325() As String
		Return GetResourceManager().GetString(g.bm(-1097901032), resourceCulture)
	End Function

	Public Shared Function Text326() As String
		Return GetResourceManager().GetString(g.bm(-1097900605), resourceCulture)
	End Function

	Public Shared Function Text327() As String
		Return GetResourceManager().GetString(g.bm(-1097900634), resourceCulture)
	End Function

	Public Shared Function Text328() As String
		Return GetResourceManager().GetString(g.bm(-1097900663), resourceCulture)
	End Function

	Public Shared Function Text329() As String
		Return GetResourceManager().GetString(g.bm(-1097900692), resourceCulture)
	End Function

	Public Shared Function Text330() As String
		' SetCulture(Nothing) returns this accessor to the thread culture, which lets tests reset
		' the language. resourceMan cannot be reset and stays the same object for the rest of the
		' process.
		Return GetResourceManager().GetString(g.bm(-1097900713), resourceCulture)
	End Function

	Public Shared Function Text331() As String
		Return GetResourceManager().GetString(g.bm(-1097900742), resourceCulture)
	End Function

	Public Shared Function Text332() As String
		Return GetResourceManager().GetString(g.bm(-1097900770), resourceCulture)
	End Function

	Public Shared Function Text333() As String
		Return GetResourceManager().GetString(g.bm(-1097900352), resourceCulture)
	End Function

	Public Shared Function Text334() As String
		Return GetResourceManager().GetString(g.bm(-1097900374), resourceCulture)
	End Function

	Public Shared Function Text335() As String
		Return GetResourceManager().GetString(g.bm(-1097900402), resourceCulture)
	End Function

	Public Shared Function Text336() As String
		Return GetResourceManager().GetString(g.bm(-1097900430), resourceCulture)
	End Function

	Public Shared Function Text337() As String
		Return GetResourceManager().GetString(g.bm(-1097900458), resourceCulture)
	End Function

	Public Shared Function Text338() As String
		' The text comes back as one value. Callers that split it into lines or parts get a
		' different number of pieces if a translation uses a different number of separators.
		Return GetResourceManager().GetString(g.bm(-1097900486), resourceCulture)
	End Function

	Public Shared Function Text339() As String
		Return GetResourceManager().GetString(g.bm(-1097900514), resourceCulture)
	End Function

	Public Shared Function Text340() As String
		Return GetResourceManager().GetString(g.bm(-1097900094), resourceCulture)
	End Function

	Public Shared Function Text341() As String
		Return GetResourceManager().GetString(g.bm(-1097900124), resourceCulture)
	End Function

	Public Shared Function Text342() As String
		Return GetResourceManager().GetString(g.bm(-1097900146), resourceCulture)
	End Function

	Public Shared Function Text343() As String
		Return GetResourceManager().GetString(g.bm(-1097900176), resourceCulture)
	End Function

	Public Shared Function Text344() As String
		Return GetResourceManager().GetString(g.bm(-1097900204), resourceCulture)
	End Function

	Public Shared Function Text345() As String
		Return GetResourceManager().GetString(g.bm(-1097900226), resourceCulture)
	End Function

	Public Shared Function Text346() As String
		' These members read the same manager as the first accessors. Their distance from them in
		' the class costs nothing, since every call reaches the manager through the same shared
		' field.
		Return GetResourceManager().GetString(g.bm(-1097908000), resourceCulture)
	End Function

	Public Shared Function Text347() As String
		Return GetResourceManager().GetString(g.bm(-1097908022), resourceCulture)
	End Function

	Public Shared Function Text348() As String
		Return GetResourceManager().GetString(g.bm(-1097908051), resourceCulture)
	End Function

	Public Shared Function Text349() As String
		Return GetResourceManager().GetString(g.bm(-1097908080), resourceCulture)
	End Function

	Public Shared Function Text350() As String
		Return GetResourceManager().GetString(g.bm(-1097908101), resourceCulture)
	End Function

	Public Shared Function Text351() As String
		Return GetResourceManager().GetString(g.bm(-1097908130), resourceCulture)
	End Function

	Public Shared Function Text352() As String
		Return GetResourceManager().GetString(g.bm(-1097908223), resourceCulture)
	End Function

	Public Shared Function Text353() As String
		Return GetResourceManager().GetString(g.bm(-1097907740), resourceCulture)
	End Function

	Public Shared Function Text354() As String
		' Worked case: thread UI culture pl-PL, culture Nothing, and tables for pl and neutral.
		' The chain stops at pl, so Polish text is returned even though no pl-PL table exists.
		Return GetResourceManager().GetString(g.bm(-1097907761), resourceCulture)
	End Function

	Public Shared Function Text355() As String
		Return GetResourceManager().GetString(g.bm(-1097907786), resourceCulture)
	End Function

	Public Shared Function Text356() As String
		Return GetResourceManager().GetString(g.bm(-1097907820), resourceCulture)
	End Function

	Public Shared Function Text357() As String
		Return GetResourceManager().GetString(g.bm(-1097907859), resourceCulture)
	End Function

	Public Shared Function Text358() As String
		Return GetResourceManager().GetString(g.bm(-1097907887), resourceCulture)
	End Function

	Public Shared Function Text359() As String
		Return GetResourceManager().GetString(g.bm(-1097907916), resourceCulture)
	End Function

	Public Shared Function Text360() As String
		Return GetResourceManager().GetString(g.bm(-1097907944), resourceCulture)
	End Function

	Public Shared Function Text361() As String
		Return GetResourceManager().GetString(g.bm(-1097907460), resourceCulture)
	End Function

	Public Shared Function Text362() As String
		' An accessor that is never called does no lookup. Having many accessors here adds no work
		' at startup.
		Return GetResourceManager().GetString(g.bm(-1097907489), resourceCulture)
	End Function

	Public Shared Function Text363() As String
		Return GetResourceManager().GetString(g.bm(-1097907522), resourceCulture)
	End Function

	Public Shared Function Text364() As String
		Return GetResourceManager().GetString(g.bm(-1097907554), resourceCulture)
	End Function

	Public Shared Function Text365() As String
		Return GetResourceManager().GetString(g.bm(-1097907588), resourceCulture)
	End Function

	Public Shared Function Text366() As String
		Return GetResourceManager().GetString(g.bm(-1097907680), resourceCulture)
	End Function

	Public Shared Function Text367() As String
		Return GetResourceManager().GetString(g.bm(-1097907702), resourceCulture)
	End Function

	Public Shared Function Text368() As String
		Return GetResourceManager().GetString(g.bm(-1097907213), resourceCulture)
	End Function

	Public Shared Function Text369() As String
		Return GetResourceManager().GetString(g.bm(-1097907244), resourceCulture)
	End Function

	Public Shared Function Text370() As String
		' If the text is used to size a control, its width differs by language. To follow a
		' change, the caller has to read and measure the text again after each SetCulture.
		Return GetResourceManager().GetString(g.bm(-1097907268), resourceCulture)
	End Function

	Public Shared Function Text371() As String
		Return GetResourceManager().GetString(g.bm(-1097907353), resourceCulture)
	End Function

	Public Shared Function Text372() As String
		Return GetResourceManager().GetString(g.bm(-1097907382), resourceCulture)
	End Function

	Public Shared Function Text373() As String
		Return GetResourceManager().GetString(g.bm(-1097907411), resourceCulture)
	End Function

	Public Shared Function Text374() As String
		Return GetResourceManager().GetString(g.bm(-1097907443), resourceCulture)
	End Function

	Public Shared Function Text375() As String
		Return GetResourceManager().GetString(g.bm(-1097906955), resourceCulture)
	End Function

	Public Shared Function Text376() As String
		Return GetResourceManager().GetString(g.bm(-1097906995), resourceCulture)
	End Function

	Public Shared Function Text377() As String
		Return GetResourceManager().GetString(g.bm(-1097907028), resourceCulture)
	End Function

	Public Shared Function Text378() As String
		' The key must match exactly, but any ancestor culture's entry is accepted. A translation
		' placed in a language-only satellite therefore serves every region of that language.
		Return GetResourceManager().GetString(g.bm(-1097907060), resourceCulture)
	End Function

	Public Shared Function Text379() As String
		Return GetResourceManager().GetString(g.bm(-1097907087), resourceCulture)
	End Function

	Public Shared Function Text380() As String
		Return GetResourceManager().GetString(g.bm(-1097907119), resourceCulture)
	End Function

	Public Shared Function Text381() As String
		Return GetResourceManager().GetString(g.bm(-1097907151), resourceCulture)
	End Function

	Public Shared Function Text382() As String
		Return GetResourceManager().GetString(g.bm(-1097907187), resourceCulture)
	End Function

	Public Shared Function Text383() As String
		Return GetResourceManager().GetString(g.bm(-1097906703), resourceCulture)
	End Function

	Public Shared Function Text384() As String
		Return GetResourceManager().GetString(g.bm(-1097906744), resourceCulture)
	End Function

	Public Shared Function Text385() As String
		Return GetResourceManager().GetString(g.bm(-1097906774), resourceCulture)
	End Function

	Public Shared Function Text386() As String
		' Worked case: SetCulture(New CultureInfo("tr-TR")) does not change how the key is
		' matched, because IgnoreCase is False and no case folding takes place. Only the order of
		' tables searched changes, with the Turkish ones first.
		Return GetResourceManager().GetString(g.bm(-1097906810), resourceCulture)
	End Function

	Public Shared Function Text387() As String
		Return GetResourceManager().GetString(g.bm(-1097906844), resourceCulture)
	End Function

	Public Shared Function Text388() As String
		Return GetResourceManager().GetString(g.bm(-1097906876), resourceCulture)
	End Function

	Public Shared Function Text389() As String
		Return GetResourceManager().GetString(g.bm(-1097906911), resourceCulture)
	End Function

	Public Shared Function Text390() As String
		Return GetResourceManager().GetString(g.bm(-1097906888), resourceCulture)
	End Function

	Public Shared Function Text391() As String
		Return GetResourceManager().GetString(g.bm(-1097906925), resourceCulture)
	End Function

	Public Shared Function Text392() As String
		Return GetResourceManager().GetString(g.bm(-1097906444), resourceCulture)
	End Function

	Public Shared Function Text393() As String
		Return GetResourceManager().GetString(g.bm(-1097906471), resourceCulture)
	End Function

	Public Shared Function Text394() As String
		' The result is already a String, so ToString adds nothing. Calling ToString on a Nothing
		' result throws NullReferenceException.
		Return GetResourceManager().GetString(g.bm(-1097906548), resourceCulture)
	End Function

	Public Shared Function Text395() As String
		Return GetResourceManager().GetString(g.bm(-1097906567), resourceCulture)
	End Function

	Public Shared Function Text396() As String
		Return GetResourceManager().GetString(g.bm(-1097906650), resourceCulture)
	End Function

	Public Shared Function Text397() As String
		Return GetResourceManager().GetString(g.bm(-1097906665), resourceCulture)
	End Function

	Public Shared Function Text398() As String
		Return GetResourceManager().GetString(g.bm(-1097906179), resourceCulture)
	End Function

	Public Shared Function Text399() As String
		Return GetResourceManager().GetString(g.bm(-1097906262), resourceCulture)
	End Function

	Public Shared Function Text400() As String
		Return GetResourceManager().GetString(g.bm(-1097906294), resourceCulture)
	End Function

	Public Shared Function Text401() As String
		Return GetResourceManager().GetString(g.bm(-1097906326), resourceCulture)
	End Function

	Public Shared Function Text402() As String
		' Any satellite can replace this text for its language. Values that must stay identical
		' across cultures, such as file names or protocol words, do not belong in an accessor like
		' this.
		Return GetResourceManager().GetString(g.bm(-1097906360), resourceCulture)
	End Function

	Public Shared Function Text403() As String
		Return GetResourceManager().GetString(g.bm(-1097906396), resourceCulture)
	End Function

	Public Shared Function Text404() As String
		Return GetResourceManager().GetString(g.bm(-1097906426), resourceCulture)
	End Function

	Public Shared Function Text405() As String
		Return GetResourceManager().GetString(g.bm(-1097905948), resourceCulture)
	End Function

	Public Shared Function Text406() As String
		Return GetResourceManager().GetString(g.bm(-1097905979), resourceCulture)
	End Function

	Public Shared Function Text407() As String
		Return GetResourceManager().GetString(g.bm(-1097906010), resourceCulture)
	End Function

	Public Shared Function Text408() As String
		Return GetResourceManager().GetString(g.bm(-1097906041), resourceCulture)
	End Function

	Public Shared Function Text409() As String
		Return GetResourceManager().GetString(g.bm(-1097906079), resourceCulture)
	End Function

	Public Shared Function Text410() As String
		' Worked case: Text410() & " (" & count & ")" with count 5 gives "Files (5)" for a stored
		' text of "Files". With a missing entry it gives " (5)", because & treats Nothing as
		' empty.
		Return GetResourceManager().GetString(g.bm(-1097906110), resourceCulture)
	End Function

	Public Shared Function Text411() As String
		Return GetResourceManager().GetString(g.bm(-1097906084), resourceCulture)
	End Function

	Public Shared Function Text412() As String
		Return GetResourceManager().GetString(g.bm(-1097906115), resourceCulture)
	End Function

	Public Shared Function Text413() As String
		Return GetResourceManager().GetString(g.bm(-1097905694), resourceCulture)
	End Function

	Public Shared Function Text414() As String
		Return GetResourceManager().GetString(g.bm(-1097905726), resourceCulture)
	End Function

	Public Shared Function Text415() As String
		Return GetResourceManager().GetString(g.bm(-1097905757), resourceCulture)
	End Function

	Public Shared Function Text416() As String
		Return GetResourceManager().GetString(g.bm(-1097905782), resourceCulture)
	End Function

	Public Shared Function Text417() As String
		Return GetResourceManager().GetString(g.bm(-1097905816), resourceCulture)
	End Function

	Public Shared Function Text418() As String
		' Calling SetCulture and then this function in the same method is enough for the new
		' language to appear. The manager needs no reset or reload between the two calls.
		Return GetResourceManager().GetString(g.bm(-1097905847), resourceCulture)
	End Function

	Public Shared Function Text419() As String
		Return GetResourceManager().GetString(g.bm(-1097905878), resourceCulture)
	End Function

	Public Shared Function Text420() As String
		Return GetResourceManager().GetString(g.bm(-1097905909), resourceCulture)
	End Function

	Public Shared Function Text421() As String
		Return GetResourceManager().GetString(g.bm(-1097905429), resourceCulture)
	End Function

	Public Shared Function Text422() As String
		Return GetResourceManager().GetString(g.bm(-1097905468), resourceCulture)
	End Function

	Public Shared Function Text423() As String
		Return GetResourceManager().GetString(g.bm(-1097905499), resourceCulture)
	End Function

	Public Shared Function Text424() As String
		Return GetResourceManager().GetString(g.bm(-1097905530), resourceCulture)
	End Function

	Public Shared Function Text425() As String
		Return GetResourceManager().GetString(g.bm(-1097905561), resourceCulture)
	End Function

	Public Shared Function Text426() As String
		' The operating system's list of preferred languages is not consulted. Only the chain of
		' the single CultureInfo in use, whether stored or taken from the thread, is searched.
		Return GetResourceManager().GetString(g.bm(-1097905599), resourceCulture)
	End Function

	Public Shared Function Text427() As String
		Return GetResourceManager().GetString(g.bm(-1097905630), resourceCulture)
	End Function

	Public Shared Function Text428() As String
		Return GetResourceManager().GetString(g.bm(-1097905662), resourceCulture)
	End Function

	Public Shared Function Text429() As String
		Return GetResourceManager().GetString(g.bm(-1097905183), resourceCulture)
	End Function

	Public Shared Function Text430() As String
		Return GetResourceManager().GetString(g.bm(-1097905204), resourceCulture)
	End Function

	Public Shared Function Text431() As String
		Return GetResourceManager().GetString(g.bm(-1097905227), resourceCulture)
	End Function

	Public Shared Function Text432() As String
		Return GetResourceManager().GetString(g.bm(-1097905254), resourceCulture)
	End Function

	Public Shared Function Text433() As String
		Return GetResourceManager().GetString(g.bm(-1097905341), resourceCulture)
	End Function

	Public Shared Function Text434() As String
		' Editing the resx entry's comment or value needs no change here. The accessor reads
		' whatever value is embedded in each table under its name.
		Return GetResourceManager().GetString(g.bm(-1097905371), resourceCulture)
	End Function

	Public Shared Function Text435() As String
		Return GetResourceManager().GetString(g.bm(-1097905399), resourceCulture)
	End Function

	Public Shared Function Text436() As String
		Return GetResourceManager().GetString(g.bm(-1097904957), resourceCulture)
	End Function

	Public Shared Function Text437() As String
		Return GetResourceManager().GetString(g.bm(-1097904973), resourceCulture)
	End Function

	Public Shared Function Text438() As String
		Return GetResourceManager().GetString(g.bm(-1097904997), resourceCulture)
	End Function

	Public Shared Function Text439() As String
		Return GetResourceManager().GetString(g.bm(-1097905032), resourceCulture)
	End Function

	Public Shared Function Text440() As String
		Return GetResourceManager().GetString(g.bm(-1097905060), resourceCulture)
	End Function

	Public Shared Function Text441() As String
		Return GetResourceManager().GetString(g.bm(-1097905146), resourceCulture)
	End Function

	Public Shared Function Text442() As String
		' Worked case: SetCulture(New CultureInfo("cs-CZ")) with only a cs-CZ satellite returns
		' Czech text. A user whose culture is plain cs gets the neutral text instead, since cs
		' does not descend from cs-CZ.
		Return GetResourceManager().GetString(g.bm(-1097904663), resourceCulture)
	End Function

	Public Shared Function Text443() As String
		Return GetResourceManager().GetString(g.bm(-1097904690), resourceCulture)
	End Function

	Public Shared Function Text444() As String
		Return GetResourceManager().GetString(g.bm(-1097904718), resourceCulture)
	End Function

	Public Shared Function Text445() As String
		Return GetResourceManager().GetString(g.bm(-1097904741), resourceCulture)
	End Function

	Public Shared Function Text446() As String
		Return GetResourceManager().GetString(g.bm(-1097904769), resourceCulture)
	End Function

	Public Shared Function Text447() As String
		Return GetResourceManager().GetString(g.bm(-1097904804), resourceCulture)
	End Function

	Public Shared Function Text448() As String
		Return GetResourceManager().GetString(g.bm(-1097904896), resourceCulture)
	End Function

	Public Shared Function Text449() As String
		Return GetResourceManager().GetString(g.bm(-1097904405), resourceCulture)
	End Function

	Public Shared Function Text450() As String
		' Code calling GetResourceManager().GetString with the same name and culture gets text
		' equal to this result, because both go through the same manager and tables.
		Return GetResourceManager().GetString(g.bm(-1097904446), resourceCulture)
	End Function

	Public Shared Function Text451() As String
		Return GetResourceManager().GetString(g.bm(-1097904474), resourceCulture)
	End Function

	Public Shared Function Text452() As String
		Return GetResourceManager().GetString(g.bm(-1097904512), resourceCulture)
	End Function

	Public Shared Function Text453() As String
		Return GetResourceManager().GetString(g.bm(-1097904531), resourceCulture)
	End Function

	Public Shared Function Text454() As String
		Return GetResourceManager().GetString(g.bm(-1097904563), resourceCulture)
	End Function

	Public Shared Function Text455() As String
		Return GetResourceManager().GetString(g.bm(-1097904586), resourceCulture)
	End Function

	Public Shared Function Text456() As String
		Return GetResourceManager().GetString(g.bm(-1097904609), resourceCulture)
	End Function

	Public Shared Function Text457() As String
		Return GetResourceManager().GetString(g.bm(-1097904190), resourceCulture)
	End Function

	Public Shared Function Text458() As String
		' No markup processing is applied to the text. Characters that look like markup reach the
		' caller literally, and any interpretation is up to the control that shows them.
		Return GetResourceManager().GetString(g.bm(-1097904215), resourceCulture)
	End Function

	Public Shared Function Text459() As String
		Return GetResourceManager().GetString(g.bm(-1097904239), resourceCulture)
	End Function

	Public Shared Function Text460() As String
		Return GetResourceManager().GetString(g.bm(-1097904263), resourceCulture)
	End Function

	Public Shared Function Text461() As String
		Return GetResourceManager().GetString(g.bm(-1097904345), resourceCulture)
	End Function

	Public Shared Function Text462() As String
		' The properties that follow obey the same lookup rules as this function. They differ only
		' in how callers reach them.
		Return GetResourceManager().GetString(g.bm(-1097904369), resourceCulture)
	End Function

	''' <summary>
	''' Kept as a property, like the other property accessors, so it stays reachable from markup.
	''' Changing it to a function, or a function to a property, changes how every caller must
	''' reference it.
	''' </summary>
	Public Shared ReadOnly Property Text463() As String
		Get
			' The getter runs again on every read from markup or code. A read that gave Nothing
			' can give text at the next read, after SetCulture to a culture whose chain has the
			' entry.
			Return GetResourceManager().GetString(g.bm(-1097912090), resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Text464() As String
		Get
			' Being Shared and ReadOnly, this is read with the class name alone, as
			' Resources.Text464, from code and from markup. It cannot be assigned anywhere.
			Return GetResourceManager().GetString(g.bm(-1097912068), resourceCulture)
		End Get
	End Property

	Public Shared Function Text465() As String
		' Functions and properties are mixed in this part of the class. Callers need to know which
		' form a member takes, but the lookup underneath is identical for both.
		Return GetResourceManager().GetString(g.bm(-1097912104), resourceCulture)
	End Function

	Public Shared Function Text466() As String
		Return GetResourceManager().GetString(g.bm(-1097912136), resourceCulture)
	End Function

	Public Shared Function Text467() As String
		Return GetResourceManager().GetString(g.bm(-1097912166), resourceCulture)
	End Function

	''' <summary>
	''' Same property form and the same rules as above. Each read does a new lookup with no caching
	''' in this class.
	''' </summary>
	Public Shared ReadOnly Property Text468() As String
		Get
			Return GetResourceManager().GetString(g.bm(-1097912203), resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Text469() As String
		Get
			' A OneTime binding reads this once, when the binding activates. A later language
			' change reaches the display only when the binding is created again.
			Return GetResourceManager().GetString(g.bm(-1097912243), resourceCulture)
		End Get
	End Property

	Public Shared Function Text470() As String
		Return GetResourceManager().GetString(g.bm(-1097912275), resourceCulture)
	End Function

	Public Shared Function Text471() As String
		Return GetResourceManager().GetString(g.bm(-1097912305), resourceCulture)
	End Function

	Public Shared ReadOnly Property Text472() As String
		Get
			' Worked case: markup reads this while resourceCulture is Nothing and the thread
			' culture is en-US. The entry comes from an en-US, en or neutral table, in that order,
			' and stays in the element until the property is read again.
			Return GetResourceManager().GetString(g.bm(-1097911826), resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property Text473() As String
		Get
			Return GetResourceManager().GetString(g.bm(-1097911859), resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Despite the name, this returns text from the string table, not an icon or bitmap. It goes
	''' through GetString, so the entry must stay a string resource, or the getter throws
	''' InvalidOperationException.
	''' </summary>
	Public Shared ReadOnly Property Systemicon_SIID_ERROR() As String
		Get
			Return GetResourceManager().GetString(g.bm(-1097911900), resourceCulture)
		End Get
	End Property

	Public Shared Function Text474() As String
		Return GetResourceManager().GetString(g.bm(-1097911936), resourceCulture)
	End Function

	Public Shared Function Text475() As String
		' Worked case: after SetCulture(Nothing), the next call here uses the reading thread's UI
		' culture again. On a thread set to da-DK, the chain is da-DK, da, neutral.
		Return GetResourceManager().GetString(g.bm(-1097911907), resourceCulture)
	End Function

	Public Shared Function Text476() As String
		Return GetResourceManager().GetString(g.bm(-1097911942), resourceCulture)
	End Function

	Public Shared Function Text477() As String
		Return GetResourceManager().GetString(g.bm(-1097911973), resourceCulture)
	End Function

	Public Shared Function Text478() As String
		Return GetResourceManager().GetString(g.bm(-1097912011), resourceCulture)
	End Function

	Public Shared Function Text479() As String
		' Reads made alongside the unhandled-error properties below use the same shared culture.
		' Texts gathered for one message come out in one language unless SetCulture runs between
		' the reads.
		Return GetResourceManager().GetString(g.bm(-1097912047), resourceCulture)
	End Function

	''' <summary>
	''' The unhandled-error window reads its button, message and title texts through these
	''' properties. Each read needs the resource manager and the culture chain to work. If the
	''' neutral resources themselves cannot be found, these getters throw
	''' MissingManifestResourceException, like every other accessor. If only an entry is missing,
	''' they return Nothing.
	''' </summary>
	Public Shared ReadOnly Property UnhandledErrorWindowButtonClipBoardCopy() As String
		Get
			' This returns only the caption text for the button. Nothing here supplies the content
			' placed on the clipboard.
			Return GetResourceManager().GetString(g.bm(-1097911573), resourceCulture)
		End Get
	End Property

	Public Shared ReadOnly Property UnhandledErrorWindowButtonClose() As String
		Get
			' If this getter throws while an error window is being built, the new exception
			' surfaces inside the error-handling path. Keeping these names in the neutral table
			' keeps that path from failing on a lookup.
			Return GetResourceManager().GetString(g.bm(-1097911595), resourceCulture)
		End Get
	End Property

	''' <summary>
	''' Read as a whole string. Any placeholders inside the text are filled by the caller, not here,
	''' so changing the number or order of placeholders in a translation must match the caller's
	''' formatting in every language.
	''' </summary>
	Public Shared ReadOnly Property UnhandledErrorWindowTextBlockMessage() As String
		Get
			' The whole message is one entry, so a translation can reorder its sentences freely.
			' Only its placeholders are bound to the caller's formatting.
			Return GetResourceManager().GetString(g.bm(-1097911617), resourceCulture)
		End Get
	End Property

	''' <summary>
	''' The same culture setting applies here as everywhere else. If the error happens on a thread
	''' whose UI culture differs and SetCulture was never called, this title can appear in a
	''' different language from the rest of the display.
	''' </summary>
	Public Shared ReadOnly Property UnhandledErrorWindowTitle() As String
		Get
			' Like the other error-window texts, this is read when the window asks for it, not
			' when the error happened. The language shown is the one active at that later read.
			Return GetResourceManager().GetString(g.bm(-1097911708), resourceCulture)
		End Get
	End Property
End Class
End Namespace
