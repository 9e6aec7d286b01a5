' Declares a Windows Forms window and the state that its event code shares. The window has a menu,
' a status strip with a progress bar, a tray icon with its own context menu, a timer, and ten
' numbered rows of text boxes in the English, German, Wortart, Fach and Hinweis columns. Beside
' the controls sit a SqlClient connection, command and reader, a set of ten-slot per-row arrays,
' and four arrays sized by the numPaketgröße setting. Field initializers run first, then New calls
' InitializeComponent, and Dispose releases the components container before the base form.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The field initializers below, including the arrays sized from My.Settings, have already run
    ''' by the time InitializeComponent is called here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed when disposing is True. On the finalizer path (False),
        ' other managed objects may already be finalized, so only the base class cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call comes last so the form's own handle and controls are torn down after the
        ' container has been released.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any Handles clause bound to them is detached from the
    ''' old control and attached to the new one whenever the field is assigned.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents pgbFortschritt As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFach As System.Windows.Forms.Label
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents lblWortart As System.Windows.Forms.Label
    Friend WithEvents lblDeutsch As System.Windows.Forms.Label
    Friend WithEvents lblEnglisch As System.Windows.Forms.Label
    ''' <summary>
    ''' Each text box column is numbered 1 to 10 in its field names, while the per-row arrays below
    ''' are indexed 0 to 9. The declaration order here is not numeric.
    ''' </summary>
    Friend WithEvents txtEng1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng2 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng3 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng4 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng5 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng6 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu5 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng8 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu6 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu7 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu8 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng9 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu9 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart1 As System.Windows.Forms.TextBox
    Friend WithEvents txtDeu10 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach1 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach5 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart4 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart5 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart6 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart7 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart8 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart9 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach3 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach4 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach6 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach7 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach8 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach9 As System.Windows.Forms.TextBox
    Friend WithEvents txtFach10 As System.Windows.Forms.TextBox
    Friend WithEvents txtEng10 As System.Windows.Forms.TextBox
    Friend WithEvents txtWortart10 As System.Windows.Forms.TextBox
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VokabellisteBearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEingabe_prüfen As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cbDeutsch As System.Windows.Forms.CheckBox
    Friend WithEvents btnVokabeln_einlesen As System.Windows.Forms.Button
    Friend WithEvents txtHinweis3 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis4 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis2 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis5 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis6 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis7 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis8 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis9 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis10 As System.Windows.Forms.TextBox
    Friend WithEvents txtHinweis1 As System.Windows.Forms.TextBox
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmsNotify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiÖffnen As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like NotifyIcon and ToolTip, this field has the same name as its type, so inside Form1 the
    ''' unqualified name means the field and the type must be written with its namespace.
    ''' </summary>
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents lblVerbindung As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnAbfrage_abbrechen As System.Windows.Forms.Button
    Friend WithEvents TastenkombinationenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents tsmiVokabelliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiErinnerung As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiWortarten As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiVerbindung As System.Windows.Forms.ToolStripMenuItem

#End Region

    'Klassen Deklaration
    Friend locConnection As SqlConnection
    ''' <summary>
    ''' Only the command exists from construction. The connection and the reader stay Nothing until
    ''' code assigns them.
    ''' </summary>
    Friend locCommand As New SqlCommand
    Friend locDataReader As SqlDataReader
    ''' <summary>
    ''' An upper bound of numPaketgröße - 1 gives exactly numPaketgröße elements, so a setting of 20
    ''' yields indices 0 to 19. A setting of 0 gives an empty array. The size is fixed when the form
    ''' instance is created, so later changes to the setting do not resize these four arrays.
    ''' </summary>
    Friend Vokabel_ID(My.Settings.numPaketgröße - 1) As Integer
    Friend Vokabel_ID_Kopie(My.Settings.numPaketgröße - 1) As Integer
    Friend Wiederholung_ID(My.Settings.numPaketgröße - 1) As Boolean
    Friend Wiederholung_ID_Kopie(My.Settings.numPaketgröße - 1) As Boolean
    ''' <summary>
    ''' An upper bound of 9 gives ten slots, one for each row of text boxes.
    ''' </summary>
    Private Ausgabe_ID(9) As Integer
    Private AusgabeWdh(9) As Boolean
    ''' <summary>
    ''' Nothing assigned to a Date yields Date.MinValue, not a null value.
    ''' </summary>
    Private Datum As Date = Nothing
    ''' <summary>
    ''' Abfrage_Zeit here and Zeitabstand below each hold six entries, indices 0 to 5.
    ''' </summary>
    Private Abfrage_Zeit(5) As Date
    Private Abstand As Integer
    Private Einheit_Abstand As Integer
    ''' <summary>
    ''' A Byte holds 0 to 255. With Visual Basic's default overflow checking, counting past 255
    ''' raises an OverflowException instead of wrapping.
    ''' </summary>
    Private IDCounter As Byte
    Private counter As Byte
    Private zufall As Byte
    Private Vok_IDs(9) As Integer
    Private Englisch(9) As String
    Private Deutsch(9) As String
    Private Wortart(9) As String
    Private Hinweis(9) As String
    Private Fach_En(9) As String
    Private Fach_De(9) As String
    Private Wiederholung(9) As Boolean
    Private Feld(9) As String
    Private Feld_Color(9) As Color
    Private Richtig(9) As Boolean
    Private nächstes_Abfragedatum_En As Date
    Private nächstes_Abfragedatum_De As Date
    ''' <summary>
    ''' A TimeSpan field starts as TimeSpan.Zero.
    ''' </summary>
    Private Erinnerungsverspätung As TimeSpan
    Private Zeitdifferenz As TimeSpan
    ''' <summary>
    ''' Starts at 0. Like the other Byte counters, it cannot go below 0 or above 255.
    ''' </summary>
    Private BallonTipTimer As Byte = 0
    Private BallonTipShow As Boolean
    ''' <summary>
    ''' Int16 allows -32768 to 32767, a wider range than the Byte counters.
    ''' </summary>
    Private GongTimer As Int16 = 0
    Private Zeitabstand(5) As TimeSpan
    ''' <summary>
    ''' This field is Friend, so other classes in the assembly can read and set it.
    ''' </summary>
    Friend SQL_Verbindung As Int16 = 0
    ''' <summary>
    ''' Starts True, unlike the other Boolean flags, which start False.
    ''' </summary>
    Friend Verzögern As Boolean = True
    Private Deutsch_Abfrage As Boolean
    Private Dialog_Result As Windows.Forms.DialogResult
    ''' <summary>
    ''' Set by Shutdown when it declined the open Abfrage_bereit; Timer_Tick ends the program after it.
    ''' </summary>
    Private Beenden_nach_Abfrage_bereit As Boolean
    Private alle_richtig As Boolean
    Private keine_Vok_En As Boolean
    Private keine_Vok_De As Boolean
    Private zweiter_Versuch As Boolean
    ''' <summary>
    ''' Holds twenty flags, twice the number of rows.
    ''' </summary>
    Private Text_markieren(19) As Boolean
    ''' <summary>
    ''' Ten strings, one per row, matching the Feld and Richtig arrays.
    ''' </summary>
    Private Vorgabe_Sicherung(9) As String
    Private Soundfehler As Boolean
    Private Dyn_Paketgröße As Boolean
    'Einlesen
    Private Vokabel_Anz As Integer
    Private Anwahlversuch As Byte
    'Hotkeys
    Private Control As Boolean
    Private Alt As Boolean
    Private Shift As Boolean
    Private LWin As Boolean
    Private RWin As Boolean
    Private Letter As Boolean
    Private Kombination As String
    ''' <summary>
    ''' Int16 here, whereas the Fach_En and Fach_De arrays hold strings.
    ''' </summary>
    Private Fach As Int16

    ''' <summary>
    ''' Until it is assigned, this compares as earlier than any real date, because its default is
    ''' Date.MinValue.
    ''' </summary>
    Private Datum_letzte_Abfrage As Date
End Class
