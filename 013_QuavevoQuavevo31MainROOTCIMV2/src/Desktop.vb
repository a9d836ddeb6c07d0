Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Management
Imports System.Collections
Imports System.Globalization

	
'''<summary>
'''Die Klasse Win32_Desktop stellt Desktopeigenschaften dar.
'''</summary>
Public Class Desktop
    Inherits System.ComponentModel.Component
	
	Private PrivateSystemProperties As ManagementSystemProperties
	
	Private PrivateLateBoundObject As ManagementObject
	
	Private AutoCommitProp As Boolean
	
	Private embeddedObj As ManagementBaseObject
	
	''' <summary>
	''' Every property getter reads from curObj, which points to PrivateLateBoundObject or to
	''' embeddedObj, whichever the constructor set.
	''' </summary>
	Private curObj As ManagementBaseObject
	
	'Flag gibt an, ob die Klasseneigenschaften, die sich auf
	'eine WMI-Klasse beziehen, oder Eigenschaften einer
	'eingebetteten Klasse widerspiegeln.
	
	Private isEmbedded As Boolean
	
	''' <summary>
	''' Used by CreateInstance, and as the fallback for ManagementClassName when no object is bound.
	''' </summary>
	Private Shared CreatedWmiNamespace As String = "ROOT\CIMV2"
	
	Private Shared CreatedClassName As String = "Win32_Desktop"
	
	Private Shared statMgmtScope As ManagementScope = Nothing
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	'</summary>
	Public Sub New()
		MyBase.New
		InitializeObject(Nothing, Nothing, Nothing)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	''Name Der Name der Desktop.
	'</summary>
	Public Sub New(ByVal keyName As String)
		MyBase.New
		InitializeObject(Nothing, New ManagementPath(ConstructPath(keyName)), Nothing)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	''mgmtScope Verwendeter Verwaltungsbereich.
	''Name Der Name der Desktop.
	'</summary>
	Public Sub New(ByVal mgmtScope As ManagementScope, ByVal keyName As String)
		MyBase.New
		InitializeObject(mgmtScope, New ManagementPath(ConstructPath(keyName)), Nothing)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	''path Das ManagementPath-Zielobjekt.
	''getOptions Die ObjectGetOptions, die der Verwaltung mitgegeben werden sollen.
	'</summary>
	Public Sub New(ByVal path As ManagementPath, ByVal getOptions As ObjectGetOptions)
		MyBase.New
		InitializeObject(Nothing, path, getOptions)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	''mgmtScope Verwendeter Verwaltungsbereich.
	''path Das ManagementPath-Zielobjekt.
	'</summary>
	Public Sub New(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath)
		MyBase.New
		InitializeObject(mgmtScope, path, Nothing)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	''path Das ManagementPath-Zielobjekt.
	'</summary>
	Public Sub New(ByVal path As ManagementPath)
		MyBase.New
		InitializeObject(Nothing, path, Nothing)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse.
	''mgmtScope Verwendeter Verwaltungsbereich.
	''path Das ManagementPath-Zielobjekt.
	''getOptions OptionsParam.
	'</summary>
	Public Sub New(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath, ByVal getOptions As ObjectGetOptions)
		MyBase.New
		InitializeObject(mgmtScope, path, getOptions)
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse, die auf eine vorhandene verwaltete Objektinstanz verweist.
	''theObject das ManagementObject.
	'</summary>
	Public Sub New(ByVal theObject As ManagementObject)
		' ManagementObject derives from ManagementBaseObject, so a ManagementObject argument picks
		' this overload and keeps its path and scope. Only other base objects take the embedded
		' overload below.
		MyBase.New
		Initialize
		' The object is wrapped as it is, not re-fetched. A class mismatch throws before any field
		' is set.
		If CheckIfProperClass(theObject) = True Then
			PrivateLateBoundObject = theObject
			PrivateSystemProperties = New ManagementSystemProperties(PrivateLateBoundObject)
			curObj = PrivateLateBoundObject
		Else
			Throw New ArgumentException("Der Klassenname stimmt nicht überein.")
		End If
	End Sub
	
	'<summary>
	'Initialisiert eine neue Instanz einer WMI-Klasse, die auf ein vorhandenes eingebettetes Objekt verweist.
	''theObject das eingebettete Objekt.
	'</summary>
	Public Sub New(ByVal theObject As ManagementBaseObject)
		' An embedded object has no path or scope of its own. Scope and Path return Nothing for
		' it, and their setters and CommitObject do nothing.
		MyBase.New
		Initialize
		If CheckIfProperClass(theObject) = True Then
			embeddedObj = theObject
			PrivateSystemProperties = New ManagementSystemProperties(theObject)
			curObj = embeddedObj
			isEmbedded = true
		Else
			Throw New ArgumentException("Der Klassenname stimmt nicht überein.")
		End If
	End Sub
	
	'<summary>
	'Gibt den Namespace des Zielobjekts an.
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property OriginatingNamespace() As String
		Get
			' Fixed text; it does not read the bound object's namespace.
			Return "ROOT\CIMV2"
		End Get
	End Property
	
	'<summary>
	'Die verwaltete Standardklasse (z.B. ROOT\CIMV2:Win32_LogicalDisk).
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property ManagementClassName() As String
		Get
			' During construction curObj is still Nothing when the class check runs, so the
			' constructors always compare against Win32_Desktop. Once an object is bound, its own
			' __CLASS is used, and that may be a subclass name. A missing or empty __CLASS falls
			' back to Win32_Desktop.
			Dim strRet As String = CreatedClassName
			If (Not (curObj) Is Nothing) Then
				If (Not (curObj.ClassPath) Is Nothing) Then
					strRet = CType(curObj("__CLASS"),String)
					If (((Not (strRet) Is Nothing)  _
								AndAlso (Not (strRet) Is String.Empty)) = false) Then
						strRet = CreatedClassName
					End If
				End If
			End If
			Return strRet
		End Get
	End Property
	
	'<summary>
	'Die im System vorhandenen Verwaltungssystemeigenschaften.
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property SystemProperties() As ManagementSystemProperties
		Get
			Return PrivateSystemProperties
		End Get
	End Property
	
	'<summary>
	'Zugriff auf das zugrunde liegende ManagementObject.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property LateBoundObject() As ManagementBaseObject
		Get
			Return curObj
		End Get
	End Property
	
	'<summary>
	'Der Verwaltungsbereich, der zum Anzeigen und Ändern der Verwaltungsinformationen verwendet wird.
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Property Scope() As ManagementScope
		Get
			If (isEmbedded = false) Then
				Return PrivateLateBoundObject.Scope
			Else
				Return Nothing
			End If
		End Get
		Set
			If (isEmbedded = false) Then
				PrivateLateBoundObject.Scope = value
			End If
		End Set
	End Property
	
	'<summary>
	'Zugriff auf das zugrunde liegende ManagementObject.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Property AutoCommit() As Boolean
		Get
			Return AutoCommitProp
		End Get
		Set
			AutoCommitProp = value
		End Set
	End Property
	
	'<summary>
	'ManagementPath des verwalteten Objekts.
	'</summary>
	<Browsable(true)>  _
	Public Property Path() As ManagementPath
		Get
			If (isEmbedded = false) Then
				Return PrivateLateBoundObject.Path
			Else
				Return Nothing
			End If
		End Get
		Set
			If (isEmbedded = false) Then
				' The new path is checked against the class of the currently bound object. For an
				' embedded object the assigned path is ignored without an error.
				If (CheckIfProperClass(Nothing, value, Nothing) = true) Then
					PrivateLateBoundObject.Path = value
				Else
					Throw New ArgumentException("Der Klassenname stimmt nicht überein.")
				End If
			End If
		End Set
	End Property
	
	'<summary>
	'Statischer Bereich für Zugriff durch verwaltete Klasse (z.B. ROOT\CIMV2:Win32_LogicalDisk).
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public Shared Property StaticScope() As ManagementScope
		
		Get
			' This scope is shared by every caller and thread in the process. It affects only
			' GetInstances and CreateInstance calls made without an explicit scope.
			Return statMgmtScope
		End Get
		Set
			statMgmtScope = value
		End Set
	End Property
	
	'<summary>
	'Prüft, ob BorderWidth NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsBorderWidthNull() As Boolean
		Get
			If (curObj("BorderWidth") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "BorderWidth" legt die Rahmenbreite für alle Fenster mit einstellbaren Rahmen fest.
	'Beispiel: 3."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""BorderWidth"" legt die Rahmenbreite für alle Fenster mit ein"& _ 
	"stellbaren Rahmen fest."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: 3.")>  _
	Public ReadOnly Property BorderWidth() As UInteger
		Get
			' A missing value reads as 0, the same as a stored 0. Use IsBorderWidthNull to tell
			' them apart. The other UInteger properties follow the same rule.
			If (curObj("BorderWidth") Is Nothing) Then
				Return CType(0,UInteger)
			Else
				Return CType(curObj("BorderWidth"),UInteger)
			End If
		End Get
	End Property
	
	'<summary>
	'Eine kurze Textbeschreibung (eine Zeile) des Objekts "CIM_Setting".
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Eine kurze Textbeschreibung (eine Zeile) des Objekts ""CIM_Setting"".")>  _
	Public ReadOnly Property Caption() As String
		Get
			' String properties return Nothing when WMI holds no value.
			Return CType(curObj("Caption"),String)
		End Get
	End Property
	
	'<summary>
	'Prüft, ob CoolSwitch NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsCoolSwitchNull() As Boolean
		Get
			If (curObj("CoolSwitch") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "CoolSwitch" gibt an, ob die schnelle Programmumschaltung aktiviert ist. Die Programmumschaltung ermöglicht das Wechseln von Fenstern mit der Tastenkombination ALT+TAB."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""CoolSwitch"" gibt an, ob die schnelle Programmumschaltung akt"& _ 
	"iviert ist. Die Programmumschaltung ermöglicht das Wechseln von Fenstern mit der T"& _ 
	"astenkombination ALT+TAB.")>  _
	Public ReadOnly Property CoolSwitch() As Boolean
		Get
			' A missing value reads as False, the same as a stored False. IsCoolSwitchNull tells
			' them apart, and the other Boolean properties follow the same rule.
			If (curObj("CoolSwitch") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("CoolSwitch"),Boolean)
			End If
		End Get
	End Property
	
	'<summary>
	'Prüft, ob CursorBlinkRate NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsCursorBlinkRateNull() As Boolean
		Get
			If (curObj("CursorBlinkRate") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "CursorBlinkRate" gibt die Cursorblinkgeschwindigkeit an.
	'Beispiel: 530."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""CursorBlinkRate"" gibt die Cursorblinkgeschwindigkeit an."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: 530.")>  _
	Public ReadOnly Property CursorBlinkRate() As UInteger
		Get
			If (curObj("CursorBlinkRate") Is Nothing) Then
				Return CType(0,UInteger)
			Else
				Return CType(curObj("CursorBlinkRate"),UInteger)
			End If
		End Get
	End Property
	
	'<summary>
	'Eine Textbeschreibung des Objekts "CIM_Setting".
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Eine Textbeschreibung des Objekts ""CIM_Setting"".")>  _
	Public ReadOnly Property Description() As String
		Get
			Return CType(curObj("Description"),String)
		End Get
	End Property
	
	'<summary>
	'Prüft, ob DragFullWindows NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsDragFullWindowsNull() As Boolean
		Get
			If (curObj("DragFullWindows") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "DragFullWindows" gibt an, ob der Fensterinhalt beim Verschieben des Fensters angezeigt wird.
	'Werte: TRUE oder FALSE. TRUE gibt an, dass der Fensterinhalt beim Verschieben angezeigt wird."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""DragFullWindows"" gibt an, ob der Fensterinhalt beim Verschi"& _ 
	"eben des Fensters angezeigt wird."&Global.Microsoft.VisualBasic.ChrW(10)&"Werte: TRUE oder FALSE. TRUE gibt an, dass der Fensterinhalt beim Verschie"& _ 
	"ben angezeigt wird.")>  _
	Public ReadOnly Property DragFullWindows() As Boolean
		Get
			If (curObj("DragFullWindows") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("DragFullWindows"),Boolean)
			End If
		End Get
	End Property
	
	'<summary>
	'Prüft, ob GridGranularity NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsGridGranularityNull() As Boolean
		Get
			If (curObj("GridGranularity") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "GridGranularity" gibt die Rasterweite für Fenster auf dem Desktop an, um das Organisieren von Fenstern zu vereinfachen. Das Raster wird normalerweise vom Benutzer nicht bemerkt.
	'Beispiel: 1."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""GridGranularity"" gibt die Rasterweite für Fenster auf dem De"& _ 
	"sktop an, um das Organisieren von Fenstern zu vereinfachen. Das Raster wird norma"& _ 
	"lerweise vom Benutzer nicht bemerkt."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: 1.")>  _
	Public ReadOnly Property GridGranularity() As UInteger
		Get
			If (curObj("GridGranularity") Is Nothing) Then
				Return CType(0,UInteger)
			Else
				Return CType(curObj("GridGranularity"),UInteger)
			End If
		End Get
	End Property
	
	'<summary>
	'Prüft, ob IconSpacing NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsIconSpacingNull() As Boolean
		Get
			If (curObj("IconSpacing") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "IconSpacing" legt den Abstand zwischen Symbolen fest.
	'Beispiel: 75"
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""IconSpacing"" legt den Abstand zwischen Symbolen fest."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: 75")>  _
	Public ReadOnly Property IconSpacing() As UInteger
		Get
			If (curObj("IconSpacing") Is Nothing) Then
				Return CType(0,UInteger)
			Else
				Return CType(curObj("IconSpacing"),UInteger)
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "IconTitleFaceName" gibt die Schriftart für die Symbolnamen an.
	'Beispiel: MS San Serif."
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Die Eigenschaft ""IconTitleFaceName"" gibt die Schriftart für die Symbolnamen a"& _ 
	"n."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: MS San Serif.")>  _
	Public ReadOnly Property IconTitleFaceName() As String
		Get
			Return CType(curObj("IconTitleFaceName"),String)
		End Get
	End Property
	
	'<summary>
	'Prüft, ob IconTitleSize NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsIconTitleSizeNull() As Boolean
		Get
			If (curObj("IconTitleSize") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "IconTitleSize" gibt den Schriftgrad für Symbole an.
	'Beispiel: 9."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""IconTitleSize"" gibt den Schriftgrad für Symbole an."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: 9.")>  _
	Public ReadOnly Property IconTitleSize() As UInteger
		Get
			If (curObj("IconTitleSize") Is Nothing) Then
				Return CType(0,UInteger)
			Else
				Return CType(curObj("IconTitleSize"),UInteger)
			End If
		End Get
	End Property
	
	'<summary>
	'Prüft, ob IconTitleWrap NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsIconTitleWrapNull() As Boolean
		Get
			If (curObj("IconTitleWrap") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "IconTitleWrap" gibt an, ob der Symboltitel in die nächste Zeile umgebrochen wird.
	'Werte: TRUE oder FALSE. TRUE gibt an, dass der Titel umgebrochen wird."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""IconTitleWrap"" gibt an, ob der Symboltitel in die nächste Zei"& _ 
	"le umgebrochen wird."&Global.Microsoft.VisualBasic.ChrW(10)&"Werte: TRUE oder FALSE. TRUE gibt an, dass der Titel umgebrochen wird.")>  _
	Public ReadOnly Property IconTitleWrap() As Boolean
		Get
			If (curObj("IconTitleWrap") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("IconTitleWrap"),Boolean)
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "Name" gibt den Namen des aktuellen Desktopprofils an.
	'Beispiel: MainProf"
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Die Eigenschaft ""Name"" gibt den Namen des aktuellen Desktopprofils an."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: MainProf")>  _
	Public ReadOnly Property Name() As String
		Get
			Return CType(curObj("Name"),String)
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "Pattern" gibt den Namen des Hintergrundmusters für den Desktop an."
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Die Eigenschaft ""Pattern"" gibt den Namen des Hintergrundmusters für den Deskto"& _ 
	"p an.")>  _
	Public ReadOnly Property Pattern() As String
		Get
			Return CType(curObj("Pattern"),String)
		End Get
	End Property
	
	'<summary>
	'Prüft, ob ScreenSaverActive NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsScreenSaverActiveNull() As Boolean
		Get
			If (curObj("ScreenSaverActive") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "ScreenSaverActive" gibt an, ob der Bildschirmschoner aktiv ist.
	'Werte: TRUE oder FALSE. TRUE gibt an, dass der Bildschirmschoner aktiv ist."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""ScreenSaverActive"" gibt an, ob der Bildschirmschoner aktiv is"& _ 
	"t."&Global.Microsoft.VisualBasic.ChrW(10)&"Werte: TRUE oder FALSE. TRUE gibt an, dass der Bildschirmschoner aktiv ist.")>  _
	Public ReadOnly Property ScreenSaverActive() As Boolean
		Get
			If (curObj("ScreenSaverActive") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("ScreenSaverActive"),Boolean)
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "ScreenSaverExecutable" gibt den Namen der aktuellen Bildschirmschonerdatei an.
	'Beispiel: LOGON.SCR."
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Die Eigenschaft ""ScreenSaverExecutable"" gibt den Namen der aktuellen Bildschir"& _ 
	"mschonerdatei an."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: LOGON.SCR.")>  _
	Public ReadOnly Property ScreenSaverExecutable() As String
		Get
			Return CType(curObj("ScreenSaverExecutable"),String)
		End Get
	End Property
	
	'<summary>
	'Prüft, ob ScreenSaverSecure NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsScreenSaverSecureNull() As Boolean
		Get
			If (curObj("ScreenSaverSecure") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "ScreenSaverSecure" legt fest, ob das Kennwort für den Bildschirmschoner aktiviert ist.
	'Werte: TRUE oder FALSE. TRUE gibt an, dass das Bildschirmschonerkennwort aktiviert ist."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""ScreenSaverSecure"" legt fest, ob das Kennwort für den Bildsc"& _ 
	"hirmschoner aktiviert ist."&Global.Microsoft.VisualBasic.ChrW(10)&"Werte: TRUE oder FALSE. TRUE gibt an, dass das Bildschirmschonerkennwort aktivie"& _ 
	"rt ist.")>  _
	Public ReadOnly Property ScreenSaverSecure() As Boolean
		Get
			If (curObj("ScreenSaverSecure") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("ScreenSaverSecure"),Boolean)
			End If
		End Get
	End Property
	
	'<summary>
	'Prüft, ob ScreenSaverTimeout NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsScreenSaverTimeoutNull() As Boolean
		Get
			If (curObj("ScreenSaverTimeout") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "ScreenSaverTimeout" gibt den Zeitraum an, bevor der Bildschirmschoner gestartet wird."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""ScreenSaverTimeout"" gibt den Zeitraum an, bevor der Bildschir"& _ 
	"mschoner gestartet wird.")>  _
	Public ReadOnly Property ScreenSaverTimeout() As UInteger
		Get
			If (curObj("ScreenSaverTimeout") Is Nothing) Then
				Return CType(0,UInteger)
			Else
				Return CType(curObj("ScreenSaverTimeout"),UInteger)
			End If
		End Get
	End Property
	
	'<summary>
	'Die Kennung für das Objekt "CIM_Setting".
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Die Kennung für das Objekt ""CIM_Setting"".")>  _
	Public ReadOnly Property SettingID() As String
		Get
			Return CType(curObj("SettingID"),String)
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "Wallpaper" gibt den Dateinamen für das Hintergrundbild des Desktops an.
	'Beispiel: WINNT.BMP"
	'</summary>
	<Browsable(true),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Description("Die Eigenschaft ""Wallpaper"" gibt den Dateinamen für das Hintergrundbild des D"& _ 
	"esktops an."&Global.Microsoft.VisualBasic.ChrW(10)&"Beispiel: WINNT.BMP")>  _
	Public ReadOnly Property Wallpaper() As String
		Get
			Return CType(curObj("Wallpaper"),String)
		End Get
	End Property
	
	'<summary>
	'Prüft, ob WallpaperStretched NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsWallpaperStretchedNull() As Boolean
		Get
			If (curObj("WallpaperStretched") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "WallpaperStretched" gibt an, ob das Hintergrundbild gestreckt wird, um den gesamten Bildschirm auszufüllen. Microsoft Plus! muss installiert werden, damit diese Option verfügbar ist.
	'Werte: TRUE oder FALSE. TRUE gibt an, dass das Hintergrundbild gestreckt ist. FALSE gibt an, dass die ursprünglichen Abmessungen des Hintergrundbilds auf dem Desktophintergrund beibehalten werden."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""WallpaperStretched"" gibt an, ob das Hintergrundbild gestreckt"& _ 
	" wird, um den gesamten Bildschirm auszufüllen. Microsoft Plus! muss installiert we"& _ 
	"rden, damit diese Option verfügbar ist."&Global.Microsoft.VisualBasic.ChrW(10)&"Werte: TRUE oder FALSE. TRUE gibt an, dass das Hintergrundbild gestre"& _ 
	"ckt ist. FALSE gibt an, dass die ursprünglichen Abmessungen des Hintergrundbilds a"& _ 
	"uf dem Desktophintergrund beibehalten werden.")>  _
	Public ReadOnly Property WallpaperStretched() As Boolean
		Get
			If (curObj("WallpaperStretched") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("WallpaperStretched"),Boolean)
			End If
		End Get
	End Property
	
	'<summary>
	'Prüft, ob WallpaperTiled NULL ist, wenn ein NULL-Wert aus WMI zurückgegeben wird kann. Das Feld kann auch nicht abgerufen werden, wenn nur Schlüssel von einer Abfrage abgerufen wurden.
	'</summary>
	<Browsable(false),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
	Public ReadOnly Property IsWallpaperTiledNull() As Boolean
		Get
			If (curObj("WallpaperTiled") Is Nothing) Then
				Return true
			Else
				Return false
			End If
		End Get
	End Property
	
	'<summary>
	'"Die Eigenschaft "WallpaperTiled" gibt an, ob das Hintergrundbild nebeneinander oder zentriert angezeigt wird.
	'Werte: TRUE oder FALSE. TRUE gibt an, dass das Hintergrundbild nebeneinander angezeigt wird."
	'</summary>
	<TypeConverter(GetType(WMIValueTypeConverter)),  _
	 DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden),  _
	 Browsable(true),  _
	 Description("Die Eigenschaft ""WallpaperTiled"" gibt an, ob das Hintergrundbild nebeneinande"& _ 
	"r oder zentriert angezeigt wird."&Global.Microsoft.VisualBasic.ChrW(10)&"Werte: TRUE oder FALSE. TRUE gibt an, dass das Hintergrundbild nebeneinande"& _ 
	"r angezeigt wird.")>  _
	Public ReadOnly Property WallpaperTiled() As Boolean
		Get
			If (curObj("WallpaperTiled") Is Nothing) Then
				Return CType(0,Boolean)
			Else
				Return CType(curObj("WallpaperTiled"),Boolean)
			End If
		End Get
	End Property
	
	''' <summary>
	''' A path whose class name already matches is accepted without contacting WMI. Otherwise a
	''' ManagementObject is built for the path and its __CLASS and __DERIVATION are read, which
	''' fetches the object from WMI. A wrong or unreachable path can therefore throw here, before
	''' the wrapper is set up.
	''' </summary>
	Private Function CheckIfProperClass(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath, ByVal OptionsParam As ObjectGetOptions) As Boolean
		If ((Not (path) Is Nothing)  _
					AndAlso (String.Compare(path.ClassName, ManagementClassName, true, CultureInfo.InvariantCulture) = 0)) Then
			Return true
		Else
			Return CheckIfProperClass(New ManagementObject(mgmtScope, path, OptionsParam))
		End If
	End Function
	
	''' <summary>
	''' Accepts an object whose __CLASS equals ManagementClassName, or whose __DERIVATION ancestor
	''' list contains it, so subclasses of the expected class pass. Class names are compared
	''' case-insensitively with the invariant culture.
	''' </summary>
	Private Function CheckIfProperClass(ByVal theObj As ManagementBaseObject) As Boolean
		Dim NumBases As Array
		Dim ApplicBase As Integer
		If ((Not (theObj) Is Nothing)  _
					AndAlso (String.Compare(CType(theObj("__CLASS"),String), ManagementClassName, true, CultureInfo.InvariantCulture) = 0)) Then
			Return true
		Else
			' When __DERIVATION is absent, only the direct class match could have succeeded, so
			' the result is False.
			NumBases = CType(theObj("__DERIVATION"),Array)
			If (Not (NumBases) Is Nothing) Then
				ApplicBase = 0
				Do While (ApplicBase < NumBases.Length)
					If (String.Compare(CType(NumBases.GetValue(ApplicBase),String), ManagementClassName, true, CultureInfo.InvariantCulture) = 0) Then
						Return true
					End If
					ApplicBase = (ApplicBase + 1)
				Loop
			End If
			Return false
		End If
	End Function
	
	''' <summary>
	''' These methods are found by name, not by reference: the component model looks for
	''' ShouldSerialize followed by the property name, so renaming either side silently breaks the
	''' link. Each returns False exactly when the WMI value is missing, and
	''' WMIValueTypeConverter.ConvertTo relies on that to blank a field.
	''' </summary>
	Private Function ShouldSerializeBorderWidth() As Boolean
		If (IsBorderWidthNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeCoolSwitch() As Boolean
		If (IsCoolSwitchNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeCursorBlinkRate() As Boolean
		If (IsCursorBlinkRateNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeDragFullWindows() As Boolean
		If (IsDragFullWindowsNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeGridGranularity() As Boolean
		If (IsGridGranularityNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeIconSpacing() As Boolean
		If (IsIconSpacingNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeIconTitleSize() As Boolean
		If (IsIconTitleSizeNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeIconTitleWrap() As Boolean
		If (IsIconTitleWrapNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeScreenSaverActive() As Boolean
		If (IsScreenSaverActiveNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeScreenSaverSecure() As Boolean
		If (IsScreenSaverSecureNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeScreenSaverTimeout() As Boolean
		If (IsScreenSaverTimeoutNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeWallpaperStretched() As Boolean
		If (IsWallpaperStretchedNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	Private Function ShouldSerializeWallpaperTiled() As Boolean
		If (IsWallpaperTiledNull = false) Then
			Return true
		Else
			Return false
		End If
	End Function
	
	'<summary>
	'Aktualisiert das verwaltete Objekt im System.
	'</summary>
	<Browsable(true)>  _
	Public Sub CommitObject()
		' Put writes the bound object back through WMI. An embedded object is skipped without an
		' error.
		If (isEmbedded = false) Then
			PrivateLateBoundObject.Put
		End If
	End Sub
	
	'<summary>
	'Aktualisiert das verwaltete Objekt im System.
	''putOptions PutOptions.
	'</summary>
	<Browsable(true)>  _
	Public Sub CommitObject(ByVal putOptions As PutOptions)
		If (isEmbedded = false) Then
			PrivateLateBoundObject.Put(putOptions)
		End If
	End Sub
	
	Private Sub Initialize()
		AutoCommitProp = true
		isEmbedded = false
	End Sub
	
	''' <summary>
	''' Builds the object path for a key value. Example: keyName MainProf gives
	''' ROOT\CIMV2:Win32_Desktop.Name="MainProf". The key is placed between double quotes exactly as
	''' given.
	''' </summary>
	Private Shared Function ConstructPath(ByVal keyName As String) As String
		Dim strPath As String = "ROOT\CIMV2:Win32_Desktop"
		strPath = String.Concat(strPath, String.Concat(".Name=", String.Concat("""", keyName + """")))
		Return strPath
	End Function
	
	''' <summary>
	''' Initialize resets AutoCommit to True and isEmbedded to False before anything else. A Nothing
	''' path skips the class check and leaves an unbound ManagementObject. The scope is used exactly
	''' as passed; the constructors never fall back to StaticScope.
	''' </summary>
	Private Sub InitializeObject(ByVal mgmtScope As ManagementScope, ByVal path As ManagementPath, ByVal getOptions As ObjectGetOptions)
		Initialize
		If (Not (path) Is Nothing) Then
			If (CheckIfProperClass(mgmtScope, path, getOptions) <> true) Then
				Throw New ArgumentException("Der Klassenname stimmt nicht überein.")
			End If
		End If
		' PrivateLateBoundObject, the system properties wrapper and curObj must all refer to the
		' same object, because every property getter reads through curObj.
		PrivateLateBoundObject = New ManagementObject(mgmtScope, path, getOptions)
		PrivateSystemProperties = New ManagementSystemProperties(PrivateLateBoundObject)
		curObj = PrivateLateBoundObject
	End Sub
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances() As DesktopCollection
		Return GetInstances(Nothing, Nothing, Nothing)
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal condition As String) As DesktopCollection
		Return GetInstances(Nothing, condition, Nothing)
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal selectedProperties() As String) As DesktopCollection
		Return GetInstances(Nothing, Nothing, selectedProperties)
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal condition As String, ByVal selectedProperties() As String) As DesktopCollection
		Return GetInstances(Nothing, condition, selectedProperties)
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal enumOptions As EnumerationOptions) As DesktopCollection
		' The scope falls back in this order: the argument, then the shared StaticScope, then a
		' new scope on the local root\CIMV2 namespace.
		Dim objMgmtPath As ManagementPath = New ManagementPath()
		Dim objMgmtClass As ManagementClass
		If (mgmtScope Is Nothing) Then
			If (statMgmtScope Is Nothing) Then
				mgmtScope = New ManagementScope()
				mgmtScope.Path.NamespacePath = "root\CIMV2"
			Else
				mgmtScope = statMgmtScope
			End If
		End If
		objMgmtPath.ClassName = "Win32_Desktop"
		objMgmtPath.NamespacePath = "root\CIMV2"
		objMgmtClass = New ManagementClass(mgmtScope, objMgmtPath, Nothing)
		' Options supplied by the caller are used unchanged. Only the default options set
		' EnsureLocatable, which makes WMI fill __PATH, __RELPATH and __SERVER so each returned
		' instance can later be committed or deleted.
		If (enumOptions Is Nothing) Then
			enumOptions = New EnumerationOptions()
			enumOptions.EnsureLocatable = true
		End If
		Return New DesktopCollection(objMgmtClass.GetInstances(enumOptions))
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal condition As String) As DesktopCollection
		Return GetInstances(mgmtScope, condition, Nothing)
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal selectedProperties() As String) As DesktopCollection
		Return GetInstances(mgmtScope, Nothing, selectedProperties)
	End Function
	
	'<summary>
	'Ruft eine Auflistung von Instanzen dieser WMI-Klasse ab.
	'</summary>
	Public Shared Function GetInstances(ByVal mgmtScope As ManagementScope, ByVal condition As String, ByVal selectedProperties() As String) As DesktopCollection
		Dim ObjectSearcher As ManagementObjectSearcher
		' The scope falls back the same way as in the overload above. The search options are
		' always replaced here, so EnsureLocatable is always True.
		Dim enumOptions As EnumerationOptions = New EnumerationOptions()
		If (mgmtScope Is Nothing) Then
			If (statMgmtScope Is Nothing) Then
				mgmtScope = New ManagementScope()
				mgmtScope.Path.NamespacePath = "root\CIMV2"
			Else
				mgmtScope = statMgmtScope
			End If
		End If
		' condition is the text after WHERE in the generated WQL query, and selectedProperties
		' limits the fetched fields. Nothing for either means no filter or all fields. Fields left
		' out of the selection are not available on the returned instances.
		ObjectSearcher = New ManagementObjectSearcher(mgmtScope, New SelectQuery("Win32_Desktop", condition, selectedProperties))
		enumOptions.EnsureLocatable = true
		ObjectSearcher.Options = enumOptions
		Return New DesktopCollection(ObjectSearcher.Get)
	End Function
	
	'<summary>
	'Erstellt eine Desktop-Instanz, die eine bereits vorhandene WMI-Desktop-Instanz darstellt, wenn möglich (andernfalls wird versucht, eine neue Instanz zu erstellen).
	''Return Die neu erstellte Desktop-Instanz.
	'</summary>
	<Browsable(true)>  _
	Public Shared Function CreateInstance() As Desktop
		' Uses StaticScope when it is set, otherwise the local ROOT\CIMV2 namespace.
		Dim mgmtScope As ManagementScope = Nothing
		If (statMgmtScope Is Nothing) Then
			mgmtScope = New ManagementScope()
			mgmtScope.Path.NamespacePath = CreatedWmiNamespace
		Else
			mgmtScope = statMgmtScope
		End If
		Dim mgmtPath As ManagementPath = New ManagementPath(CreatedClassName)
		'Statische Methode mit Verwaltungsklasse
		Dim mgmtClass As ManagementClass = New ManagementClass(mgmtScope, mgmtPath, Nothing)
		'Aufrufen der überladenen Methode.
		Return New Desktop(CType(mgmtClass.CreateInstance,ManagementObject))
	End Function
	
	'<summary>
	'Löscht das WMI-Objekt.
	'</summary>
	<Browsable(true)>  _
	Public Sub Delete()
		PrivateLateBoundObject.Delete
	End Sub
	
	'<summary>
	'Implementiert eine Auflistung von Desktop-Instanzen.
	'</summary>
	Public Class DesktopCollection
		Implements ICollection
		
		''' <summary>
		''' Holds the query result as returned. Count and enumeration go straight to this
		''' collection.
		''' </summary>
		Private privColObj As ManagementObjectCollection
		
		Public Sub New(ByVal objCollection As ManagementObjectCollection)
			MyBase.New
			privColObj = objCollection
		End Sub
		
		Public Overridable ReadOnly Property Count() As Integer Implements ICollection.Count
			Get
				Return privColObj.Count
			End Get
		End Property
		
		Public Overridable ReadOnly Property IsSynchronized() As Boolean Implements ICollection.IsSynchronized
			Get
				Return privColObj.IsSynchronized
			End Get
		End Property
		
		''' <summary>
		''' Locking uses this wrapper, not the inner collection.
		''' </summary>
		Public Overridable ReadOnly Property SyncRoot() As Object Implements ICollection.SyncRoot
			Get
				Return Me
			End Get
		End Property
		
		''' <summary>
		''' The raw ManagementObjects are copied into the array first and then replaced in place
		''' with Desktop wrappers. The array's element type must therefore accept both, as Object()
		''' does.
		''' </summary>
		Public Overridable Overloads Sub CopyTo(ByVal array As System.Array, ByVal index As Integer) Implements ICollection.CopyTo
			privColObj.CopyTo(array, index)
			Dim nCtr As Integer
			Dim nEnd As Integer = (index + privColObj.Count)
			nCtr = index
			Do While (nCtr < nEnd)
				array.SetValue(New Desktop(CType(array.GetValue(nCtr),ManagementObject)), nCtr)
				nCtr = (nCtr + 1)
			Loop
		End Sub
		
		Public Overridable Overloads Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
			Return New DesktopEnumerator(privColObj.GetEnumerator)
		End Function
		
		'<summary>
		'Implementiert die Enumeratorfunktionalität für eine Desktop-Sammlung.
		'</summary>
		Public Class DesktopEnumerator
			Implements IEnumerator
			
			Private privObjEnum As ManagementObjectCollection.ManagementObjectEnumerator
			
			Public Sub New(ByVal objEnum As ManagementObjectCollection.ManagementObjectEnumerator)
				MyBase.New
				privObjEnum = objEnum
			End Sub
			
			Public Overridable ReadOnly Property Current() As Object Implements IEnumerator.Current
				Get
					' Each read of Current builds a new Desktop around the same ManagementObject,
					' so two reads are not reference-equal.
					Return New Desktop(CType(privObjEnum.Current,ManagementObject))
				End Get
			End Property
			
			Public Overridable Function MoveNext() As Boolean Implements IEnumerator.MoveNext
				Return privObjEnum.MoveNext
			End Function
			
			Public Overridable Sub Reset() Implements IEnumerator.Reset
				privObjEnum.Reset
			End Sub
		End Class
	End Class
	
	'<summary>
	'Definiert einen benutzerdefinierten Typkonverter, mit dem Eigenschaftenwerte angezeigt und eine Bearbeitung vom Typ designTimeProperty.DESCRIPTION zugelassen werden.
	'</summary>
	Public Class WMIValueTypeConverter
		Inherits TypeConverter
		
		Private baseConverter As TypeConverter
		
		Private baseType As Type
		
		''' <summary>
		''' The component model creates this converter through its constructor that takes a Type and
		''' passes the property's own type. For the properties here baseType is therefore UInteger
		''' or Boolean, and every other member delegates to that type's standard converter.
		''' </summary>
		Public Sub New(ByVal inBaseType As Type)
			MyBase.New
			baseConverter = TypeDescriptor.GetConverter(inBaseType)
			baseType = inBaseType
		End Sub
		
		Public Overrides Function CanConvertFrom(ByVal context As ITypeDescriptorContext, ByVal srcType As Type) As Boolean
			Return baseConverter.CanConvertFrom(context, srcType)
		End Function
		
		Public Overrides Function CanConvertTo(ByVal context As ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
			Return baseConverter.CanConvertTo(context, destinationType)
		End Function
		
		Public Overrides Function ConvertFrom(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object) As Object
			Return baseConverter.ConvertFrom(context, culture, value)
		End Function
		
		Public Overrides Function CreateInstance(ByVal context As ITypeDescriptorContext, ByVal dictionary As IDictionary) As Object
			Return baseConverter.CreateInstance(context, dictionary)
		End Function
		
		Public Overrides Function GetCreateInstanceSupported(ByVal context As ITypeDescriptorContext) As Boolean
			Return baseConverter.GetCreateInstanceSupported(context)
		End Function
		
		Public Overrides Function GetProperties(ByVal context As ITypeDescriptorContext, ByVal value As Object, ByVal attributeVar() As Attribute) As PropertyDescriptorCollection
			Return baseConverter.GetProperties(context, value, attributeVar)
		End Function
		
		Public Overrides Function GetPropertiesSupported(ByVal context As ITypeDescriptorContext) As Boolean
			Return baseConverter.GetPropertiesSupported(context)
		End Function
		
		Public Overrides Function GetStandardValues(ByVal context As ITypeDescriptorContext) As TypeConverter.StandardValuesCollection
			Return baseConverter.GetStandardValues(context)
		End Function
		
		Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
			Return baseConverter.GetStandardValuesExclusive(context)
		End Function
		
		Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
			Return baseConverter.GetStandardValuesSupported(context)
		End Function
		
		''' <summary>
		''' Unset WMI values should show as blank in a property grid. The getters return 0 or False
		''' for a missing value, so without this check an unset field would look the same as a
		''' stored zero. ShouldSerializeValue reaches the private ShouldSerialize methods of Desktop
		''' by their names.
		''' </summary>
		Public Overrides Function ConvertTo(ByVal context As ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
			' Enum-typed properties show an unset value as the marker text "NULL_ENUM_VALUE"
			' instead of an empty string. A value that is already of the requested type is
			' returned unchanged.
			If (baseType.BaseType Is GetType(System.Enum)) Then
				If (value.GetType Is destinationType) Then
					Return value
				End If
				If ((value Is Nothing)  _
							AndAlso (Not (context) Is Nothing)  _
							AndAlso Not context.PropertyDescriptor.ShouldSerializeValue(context.Instance)) Then
					Return "NULL_ENUM_VALUE"
				End If
				Return baseConverter.ConvertTo(context, culture, value, destinationType)
			End If
			' Boolean derives from ValueType, so every Boolean property takes this branch. The
			' value is blanked only when it is Nothing and the descriptor reports nothing to
			' serialize.
			If ((baseType Is GetType(Boolean))  _
						AndAlso (baseType.BaseType Is GetType(System.ValueType))) Then
				If ((value Is Nothing)  _
							AndAlso (Not (context) Is Nothing)  _
							AndAlso Not context.PropertyDescriptor.ShouldSerializeValue(context.Instance)) Then
					Return ""
				End If
				Return baseConverter.ConvertTo(context, culture, value, destinationType)
			End If
			' All other types, such as the UInteger properties, are blanked whenever the
			' descriptor reports nothing to serialize, whatever value is passed in. With no
			' context the base converter formats the value, so an unset field shows as 0.
			If ((Not (context) Is Nothing)  _
						AndAlso Not context.PropertyDescriptor.ShouldSerializeValue(context.Instance)) Then
				Return ""
			End If
			Return baseConverter.ConvertTo(context, culture, value, destinationType)
		End Function
	End Class
	
	'<summary>
	'Eigenschaftendeklarationen und ein Subtyp, die die Verwaltungssystemeigenschaften beschreiben. HINWEIS:
	'Das Abrufen der PropertyCollection von Verwaltungssystemeigenschaften
	'(nicht anhand der Eigenschaftennamen) kann zu höherer Leistung führen.
	''Die PropertyDataCollection enthält z.B. ManagementSystemProperties.Class und
	''ManagementSystemProperties.Genus.
	''Ruft die Systemeigenschaft __CLASS ab.
	''Ruft die Systemeigenschaft __DERIVATION ab.
	''Ruft die Systemeigenschaft __DYNASTY ab.
	''Ruft die Systemeigenschaft __GENUS ab.
	''Ruft die Systemeigenschaft __NAMESPACE ab.
	''Ruft die Systemeigenschaft __PATH ab.
	''Ruft die Systemeigenschaft __PROPERTY_COUNT ab.
	''Ruft die Systemeigenschaft __RELPATH ab.
	''Ruft die Systemeigenschaft __SERVER ab.
	''Ruft die Systemeigenschaft __SUPERCLASS ab.
	'</summary>
	<TypeConverter(GetType(ExpandableObjectConverter))>  _
	Public Class ManagementSystemProperties
		
		''' <summary>
		''' Holds the same object as the owning Desktop. Each property reads its system property on
		''' every call, so values follow the object's current state.
		''' </summary>
		Private PrivateLateBoundObject As ManagementBaseObject
		
		Public Sub New(ByVal ManagedObject As ManagementBaseObject)
			MyBase.New
			PrivateLateBoundObject = ManagedObject
		End Sub
		
		<Browsable(true)>  _
		Public ReadOnly Property [GENUS]() As Integer
			Get
				Return CType(PrivateLateBoundObject("__GENUS"),Integer)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [CLASS]() As String
			Get
				Return CType(PrivateLateBoundObject("__CLASS"),String)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [SUPERCLASS]() As String
			Get
				Return CType(PrivateLateBoundObject("__SUPERCLASS"),String)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [DYNASTY]() As String
			Get
				Return CType(PrivateLateBoundObject("__DYNASTY"),String)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [RELPATH]() As String
			Get
				Return CType(PrivateLateBoundObject("__RELPATH"),String)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [PROPERTY_COUNT]() As Integer
			Get
				Return CType(PrivateLateBoundObject("__PROPERTY_COUNT"),Integer)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [DERIVATION]() As String()
			Get
				' __DERIVATION holds the ancestor class names, and this cast needs it as a string
				' array.
				Return CType(PrivateLateBoundObject("__DERIVATION"),String())
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [SERVER]() As String
			Get
				Return CType(PrivateLateBoundObject("__SERVER"),String)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [NAMESPACE]() As String
			Get
				Return CType(PrivateLateBoundObject("__NAMESPACE"),String)
			End Get
		End Property
		
		<Browsable(true)>  _
		Public ReadOnly Property [PATH]() As String
			Get
				Return CType(PrivateLateBoundObject("__PATH"),String)
			End Get
		End Property
	End Class
End Class
