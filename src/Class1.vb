''' <summary>
''' Holds application-wide settings and user-interface text as shared members, which other code
''' reads as Class1.name. Members without an As clause are Object fields. The Shared ones can be
''' reassigned at runtime, while Const values are fixed at compile time. t_language is set to
''' t_ENGLISH, and most texts are English even where their names are German, though t_StartSQLMode
''' holds German text. Switching the language constant does not change any of these strings by
''' itself.
''' </summary>
Public Class Class1
    Public Shared t_version = "1.3.2"
    ''' <summary>
    ''' This is a bare file name, so when it is used as a path it resolves against the process's
    ''' current directory.
    ''' </summary>
    Public Shared LogFile = "PC-Waage-WIN_logfile.txt"


    '--------------------------TEXTE-----------------------------------
    'Sprache 0 = deutsch / 1 = english
    Public Const t_DEUTSCH As Integer = 0
    ''' <summary>
    ''' These two values are the only choices offered for t_language below.
    ''' </summary>
    Public Const t_ENGLISH As Integer = 1


    '--------------------------------------------------------------------------Sprachlabel ändern, und die Variable Language hier üben!
    'EINSTELLUNG HIER=====================================================================WICHTIG==============================================================
    Public Const t_language = t_ENGLISH

    '------------------------------SQL Defaults
    Public Shared t_SQLWiegelisteTabelleStandard = "DATALOGHOST"
    ''' <summary>
    ''' These default table and column names are Shared rather than Const, so they can be replaced
    ''' at runtime.
    ''' </summary>
    Public Shared t_SQLWiegelisteF1 = "ItemNo"
    Public Shared t_SQLWiegelisteF2 = "SubItem"
    Public Shared t_SQLWiegelisteF3 = "ItemText"

    '$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$
    'This list contains all used variables is starting with t_
    '$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$$


    Public Shared t_languageLabel = "EN "
    ''' <summary>
    ''' Constants like this are copied into the calling code when it compiles, so changing one needs
    ''' those callers rebuilt.
    ''' </summary>
    Public Const t_Loeschen_Verweigert = "Wrong User. Can not delete item!"
    Public Const t_KONFIGURATION_SPEICHERN_HD = "Save Config"
    Public Const t_KONFIG_EXISTS_UEBERSCHREIBEN = "Config File exists! Overwrite?"
    Public Const t_KONFIG_SCHREIBFEHLER = "Write Error: Can not write config file"
    Public Const t_SQLZieltabelle = "SQL Dest. Table"
    Public Const t_SQLFeldnamen = "SQL Field Names"
    Public Const t_StartSQLMode = "Bitte zuerst SQL Mode starten!"
    Public Shared t_Datengespeichert = "Data saved in: "
    Public Shared t_Selectcomport = "Please select COM port!"
    Public Shared t_Fehlercomport = "Error open COM port"
    Public Const t_VerbindungNichtKonfiguriert = "Connection not configured! Please use Extras-Setup first."
    Public Const t_BitteSetupneustarten = "After changing values please save and close setup and then start setup again!"
    ''' <summary>
    ''' Chr(13) &amp; Chr(10) inserts a carriage return and line feed, so the message shows on two
    ''' lines.
    ''' </summary>
    Public Shared t_Demolimitmessage = "Demo Limit! Please upgrade to full version! " & Chr(13) & Chr(10) & "Demo data saved!"
    Public Shared t_AddOnData = "Add On Data"
    Public Shared t_LabelComData = "Weight"
    Public Shared t_ButtonSave = "SAVE!!!"
    Public Shared t_xlsspeichern = "Data saved as XLS / CSV file"
    Public Const t_Nach_RX_Eingaben = "Fix data after RX:"
    Public Shared t_Reset_Voreinstellungen = "Reset Preconfiguration"
    Public Shared t_Kann_Start_Sequenz_nicht_senden = "ERROR sendung start sequence"
    Public Const t_Leer_Wenn_Nicht_Benoetigt = "Leave empty if field not needed in SQL database!"
    Public Const t_NoSerialPorts = "No Serial Ports Available!"
    Public Const t_NullBytesEntfernen = "Remove NULL Byte(s) in Data"
    Public Const t_COMEndzeichen = "RS232 End Char (Serial Mode only!)"
    Public Const t_TabelleSeitenansicht = "Table Print Preview"
    Public Const t_TabelleDrucken = "Table Print"
    Public Const t_Daten = "Data"
    Public Const t_IdSpeichern = "Save ID"
    Public Const t_SQL_Wiegeliste = "SQL Weight List"
    Public Const t_SQLModeNichtAktiv = "SQL mode not active! Please try SQL connect first."
    Public Const t_DatensatzNichtinListe = "Record not found in SQL Weight List"
    Public Const t_SQLTabelle = "SQL Table"
    Public Const t_Bitte_Artikel_verwiegen = "Please use item"
End Class
