' Designer-managed half of a Windows Forms dialog that holds settings. It declares the form's
' controls: number spinners, check boxes, radio buttons, tab pages, labels, link labels, buttons,
' and a status strip with text labels and a progress bar. It also declares private working fields
' that start at their type defaults: integer and Boolean values, a file-content string, a
' two-dimensional integer table, a Double and a Point. Dispose first releases the designer's
' component container and then always passes control to the base form, which tears down the window
' and its child controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class setup
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so that handler methods in this class can attach to it
    ''' through Handles clauses. If a different instance is assigned to one of these fields, those
    ''' handlers move to the new instance. Friend makes the control reachable from any code in the
    ''' same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents PumpOn_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpOff_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpOn_Test_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpOff_Test_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpNormal_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents WegRegen_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpRegen_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents WegCross_Box As System.Windows.Forms.NumericUpDown
    Friend WithEvents PumpTest_box As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' A CheckBox raises CheckedChanged each time its Checked state changes, including when the
    ''' state is set from code. Any handler therefore also runs while the form is being filled with
    ''' values.
    ''' </summary>
    Friend WithEvents AddRain As System.Windows.Forms.CheckBox
    Friend WithEvents RegenDelay_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents ReedDelay_box As System.Windows.Forms.NumericUpDown
    Friend WithEvents Delay_automatic_box As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' These TabPage fields only group controls into pages. A control on a page that is not
    ''' selected still keeps and reports its value.
    ''' </summary>
    Friend WithEvents Pumpe_Regenmodus As System.Windows.Forms.TabPage
    Friend WithEvents LEDs As System.Windows.Forms.TabPage
    Friend WithEvents Notlaufmodus As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Geschwindigkeitsprogression As System.Windows.Forms.TabPage
    Friend WithEvents show_correct_values As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' DataGridView text columns store cell values as objects. Code that reads them must convert
    ''' the values back to numbers.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Notlauf As System.Windows.Forms.CheckBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons that share one parent container are mutually exclusive without extra code.
    ''' Checking one of these three unchecks the other two, and each change raises CheckedChanged on
    ''' both the button being checked and the button being cleared.
    ''' </summary>
    Friend WithEvents Reed_Delay_Off As System.Windows.Forms.RadioButton
    Friend WithEvents Reed_Delay_On As System.Windows.Forms.RadioButton
    Friend WithEvents Reed_Delay_automatic As System.Windows.Forms.RadioButton
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents ExtraOelen As System.Windows.Forms.CheckBox
    Friend WithEvents Adapter As System.Windows.Forms.TabPage
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    ''' <summary>
    ''' These numbered radio buttons form their own exclusive group only if they sit in a different
    ''' container from the Reed_Delay buttons. Otherwise checking one of them would clear those
    ''' buttons too.
    ''' </summary>
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' The status strip hosts the ToolStripStatusLabel items and the ToolStripProgressBar declared
    ''' below. A progress bar's Value must stay between its Minimum and Maximum, or setting it
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Info As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A LinkLabel opens nothing by itself. It only raises LinkClicked, and a handler must act on
    ''' that event.
    ''' </summary>
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel

    ''' <summary>
    ''' Dim at class level declares a Private field. Inhalt starts as Nothing rather than a string
    ''' until something assigns it.
    ''' </summary>
    Dim Inhalt As String
    ''' <summary>
    ''' fileopened is an Integer, not a Boolean, so it starts at 0 and can hold values other than 0
    ''' and 1.
    ''' </summary>
    Dim fileopened As Integer
    ''' <summary>
    ''' All the Integer fields in this block start at 0 until they are assigned. Arithmetic on them
    ''' is checked by default in Visual Basic, so exceeding the Integer range throws
    ''' OverflowException instead of wrapping around.
    ''' </summary>
    Dim Tachopulse As Integer
    Dim Rad As Integer
    Dim ReedDelay As Integer
    Dim OffSet As Integer
    Dim Delay_automatic As Integer
    Dim RStrecke As Integer
    Dim TStrecke As Integer
    Dim Pumpstoesse As Integer
    Dim NoSignal As Integer
    Dim NotIntervall As Integer
    Dim PumpCross As Integer
    Dim WegCross As Integer
    Dim PumpNormal As Integer
    Dim WegRegen As Integer
    Dim RegenDelay As Integer
    Dim PumpRegen As Integer
    Dim PumpTest As Integer
    Dim PumpOnTest As Integer
    Dim PumpOffTest As Integer
    Dim PumpOn As Integer
    Dim PumpOff As Integer
    Dim Intervall As Integer
    ''' <summary>
    ''' Boolean fields start False, so every Enable_ and Force_ flag here reads as off until code
    ''' sets it.
    ''' </summary>
    Dim Enable_SpeedProgression As Boolean
    Dim Force_ReedDelay_On As Boolean
    Dim Force_ReedDelay_Off As Boolean
    Dim Enable_ExtraOelen As Boolean
    Dim Add_Rain As Boolean
    Dim Enable_Notlauf As Boolean
    Dim Enable_BlinkNotlauf As Boolean
    Dim Enable_Notlauf_Dynamisch As Boolean
    Dim Enable_LED_Test As Boolean
    Dim Enable_BlinkRain_for_Cross As Boolean
    Dim Enable_Blink2sek_CrossLED As Boolean
    Dim Enable_Blink15sek_CrossLED As Boolean
    Dim Enable_Blink2sek_extRegenLED As Boolean
    Dim Enable_Blink15sek_extRegenLED As Boolean
    ''' <summary>
    ''' filechanged and cleared also start False when the form is constructed.
    ''' </summary>
    Dim filechanged As Boolean
    Dim cleared As Boolean
    ''' <summary>
    ''' speed is declared with two dimensions but no bounds, so it stays Nothing until a ReDim or an
    ''' array assignment. Indexing it before then throws NullReferenceException. After ReDim
    ''' speed(n, m), both indexes run from 0, so the table holds (n+1)*(m+1) cells; for example,
    ''' ReDim speed(9, 1) gives 10*2 = 20 cells.
    ''' </summary>
    Dim speed(,) As Integer
    ''' <summary>
    ''' umfang starts at 0.0. Floating-point division by it yields Infinity or NaN rather than an
    ''' exception.
    ''' </summary>
    Dim umfang As Double
    ''' <summary>
    ''' Point is a structure, so cell starts at (0, 0) and is copied on assignment. Changing X or Y
    ''' on a copy leaves this field unchanged.
    ''' </summary>
    Dim cell As Point

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if disposing the component
        ' container throws an exception.
        Try
            ' disposing is False when Dispose is called from the finalizer, and managed objects
            ' such as the container must not be touched then. The null check covers forms whose
            ' designer code never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form.Dispose destroys the window handle and disposes the child controls in
            ' its Controls collection. Skipping this call would leave those resources held until
            ' finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
