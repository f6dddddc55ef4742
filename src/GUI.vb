Public Module GUI
    ''' <summary>
    ''' Each delegate has the same parameter list as the helper of matching name below. This lets a
    ''' helper wrap itself with AddressOf and pass its own arguments to Invoke in the same order.
    ''' </summary>
    Public Delegate Sub GetComboBoxDelegate(ByVal CB As System.Windows.Forms.ComboBox, ByVal txt As String)
    Public Delegate Sub EnableDisableButtonDelegate(ByVal CB As System.Windows.Forms.Button, ByVal Form As Start, ByVal State As Boolean)
    Public Delegate Sub EnableDisableGroupBoxDelegate(ByVal CB As System.Windows.Forms.GroupBox, ByVal Form As Start, ByVal State As Boolean)
    Public Delegate Sub AddComboBoxDelegate(ByVal CB As System.Windows.Forms.ComboBox, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub AddCheckBoxDelegate(ByVal CB As System.Windows.Forms.CheckBox, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub AddPanelDelegate(ByVal CB As System.Windows.Forms.Panel, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub AddTextBoxDelegate(ByVal CB As System.Windows.Forms.TextBox, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub AddMaskedTextBoxDelegate(ByVal CB As System.Windows.Forms.MaskedTextBox, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub AddLabelDelegate(ByVal CB As System.Windows.Forms.Label, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub AddhapeContainerDelegate(ByVal Rect As Microsoft.VisualBasic.PowerPacks.ShapeContainer, ByVal Form As Start, ByVal Sender As String)
    Public Delegate Sub VisibleComboBoxDelegate(ByVal CB As System.Windows.Forms.ComboBox, ByVal State As Boolean)
    Public Delegate Sub AppendRichTextBoxDelegate(ByVal RTB As System.Windows.Forms.RichTextBox, ByVal txt As String)
    Public Delegate Sub AppendRadioButtonDelegate(ByVal RB As System.Windows.Forms.RadioButton, ByVal Checked As Boolean)
    Public Delegate Sub AppendTextBoxDelegate(ByVal TB As System.Windows.Forms.TextBox, ByVal txt As String)
    Public Delegate Sub AppendMaskedTextBoxDelegate(ByVal MTB As System.Windows.Forms.MaskedTextBox, ByVal txt As String)
    Public Delegate Sub AppendLabelDelegate(ByVal TB As System.Windows.Forms.Label, ByVal txt As String)
    Public Delegate Sub AppendCheckBoxDelegate(ByVal CB As System.Windows.Forms.CheckBox, ByVal Checked As Boolean)
    Public Delegate Sub AppendComboBoxDelegate(ByVal TB As System.Windows.Forms.ComboBox, ByVal Nr As Integer)
    Public Delegate Sub DisposeComboBoxDelegate(ByVal CB As System.Windows.Forms.ComboBox)
    Public Delegate Sub DisposeCheckBoxDelegate(ByVal CB As System.Windows.Forms.CheckBox)
    Public Delegate Sub DisposePanelDelegate(ByVal CB As System.Windows.Forms.Panel)
    Public Delegate Sub DisposeLabelDelegate(ByVal CB As System.Windows.Forms.Label)
    Public Delegate Sub DisposeTextBoxDelegate(ByVal CB As System.Windows.Forms.TextBox)
    Public Delegate Sub DisposeMaskedTextBoxDelegate(ByVal CB As System.Windows.Forms.MaskedTextBox)
    Public Delegate Sub AppendButtonDelegate(ByVal TB As System.Windows.Forms.Button, ByVal Value As Boolean)
    ''' <summary>
    ''' Setzt die Sichtbarkeit der Combobox
    ''' </summary>
    ''' <param name="CB">Combobox, deren Sichtbarkeit gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Combobox aufgerufen werden</remarks>
    Public Sub VisibleComboBox(ByVal CB As System.Windows.Forms.ComboBox, ByVal State As Boolean)
        ' Off the UI thread the method re-enters itself through Invoke, which waits until the UI
        ' thread has run it. On that second pass InvokeRequired is False, and the property is set
        ' directly. Every helper in this module has this two-pass shape. A hidden box may have no
        ' window yet, and Mono then answers False for it, so its form is asked as well.
        If (CB.InvokeRequired Or CB.FindForm().InvokeRequired) Then
            Dim d As New VisibleComboBoxDelegate(AddressOf VisibleComboBox)
            CB.FindForm().Invoke(d, New Object() {CB, State})
        Else
            CB.Visible = State
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Enable/Disable-Stand des Buttons
    ''' </summary>
    ''' <param name="CB">Button, der neu gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer den Button aufgerufen werden</remarks>
    Public Sub EnableDisableButton(ByVal CB As System.Windows.Forms.Button, ByVal Form As Start, ByVal State As Boolean)
        ' Here the form, not the button, decides whether to marshal, so the button has to belong
        ' to that form's thread. Form must not be Nothing even though only CB is changed.
        If (Form.InvokeRequired) Then
            Dim d As New EnableDisableButtonDelegate(AddressOf EnableDisableButton)
            Form.Invoke(d, New Object() {CB, Form, State})
        Else
            CB.Enabled = State
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Enable/Disable-Stand der GroupBox
    ''' </summary>
    ''' <param name="CB">GroupBox, die neu gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Groupbox aufgerufen werden</remarks>
    Public Sub EnableDisableGroupBox(ByVal CB As System.Windows.Forms.GroupBox, ByVal Form As Start, ByVal State As Boolean)
        If (Form.InvokeRequired) Then
            Dim d As New EnableDisableGroupBoxDelegate(AddressOf EnableDisableGroupBox)
            Form.Invoke(d, New Object() {CB, Form, State})
        Else
            CB.Enabled = State
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte die angegebene ComboBox hinzu
    ''' </summary>
    '''<param name="CB">Combobox, die hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Combobox aufgerufen werden</remarks>
    Public Sub AddComboBox(ByVal CB As System.Windows.Forms.ComboBox, ByVal Form As Start, ByVal Sender As String)
        ' The tab is chosen by Sender, which must be exactly "Boot", "Shtd" or "Run". For any
        ' other value nothing is added and the control keeps no parent. The same holds for every
        ' Add helper below.
        If (Form.InvokeRequired) Then
            Dim d As New AddComboBoxDelegate(AddressOf AddComboBox)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte den angegebenen ShapeContainer hinzu
    ''' </summary>
    '''<param name="CB">ShapeContainer, der hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer den ShapeContainer aufgerufen werden</remarks>
    Public Sub AddShapeContainer(ByVal CB As Microsoft.VisualBasic.PowerPacks.ShapeContainer, ByVal Form As Start, ByVal Sender As String)
        If (Form.InvokeRequired) Then
            Dim d As New AddhapeContainerDelegate(AddressOf AddShapeContainer)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte die angegebene CheckBox hinzu
    ''' </summary>
    '''<param name="CB">CheckBox, die hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die CheckBox aufgerufen werden</remarks>
    Public Sub AddCheckBox(ByVal CB As System.Windows.Forms.CheckBox, ByVal Form As Start, ByVal Sender As String)
        If (Form.InvokeRequired) Then
            Dim d As New AddCheckBoxDelegate(AddressOf AddCheckBox)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte das angegebene Panel hinzu
    ''' </summary>
    '''<param name="CB">Panel, das hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer das Panel aufgerufen werden</remarks>
    Public Sub AddPanel(ByVal CB As System.Windows.Forms.Panel, ByVal Form As Start, ByVal Sender As String)
        If (Form.InvokeRequired) Then
            Dim d As New AddPanelDelegate(AddressOf AddPanel)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte das angegebene Label hinzu
    ''' </summary>
    '''<param name="CB">Label, das hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer das Label aufgerufen werden</remarks>
    Public Sub AddLabel(ByVal CB As System.Windows.Forms.Label, ByVal Form As Start, ByVal Sender As String)
        If (Form.InvokeRequired) Then
            Dim d As New AddLabelDelegate(AddressOf AddLabel)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte die angegebene Textbox hinzu
    ''' </summary>
    '''<param name="CB">Textbox, die hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Textbox aufgerufen werden</remarks>
    Public Sub AddTextBox(ByVal CB As System.Windows.Forms.TextBox, ByVal Form As Start, ByVal Sender As String)
        If (Form.InvokeRequired) Then
            Dim d As New AddTextBoxDelegate(AddressOf AddTextBox)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fuegt der Registerkarte die angegebene Masked Textbox hinzu
    ''' </summary>
    '''<param name="CB">Masked Textbox, die hinzugefuegt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Masked Textbox aufgerufen werden</remarks>
    Public Sub AddMaskedTextBox(ByVal CB As System.Windows.Forms.MaskedTextBox, ByVal Form As Start, ByVal Sender As String)
        If (Form.InvokeRequired) Then
            Dim d As New AddMaskedTextBoxDelegate(AddressOf AddMaskedTextBox)
            Form.Invoke(d, New Object() {CB, Form, Sender})
        Else
            If Sender = "Boot" Then
                Form.tpBoot.Controls.Add(CB)
            End If
            If Sender = "Shtd" Then
                Form.tpShtd.Controls.Add(CB)
            End If
            If Sender = "Run" Then
                Form.tpRun.Controls.Add(CB)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Disposed die angegebene Combobox
    ''' </summary>
    ''' <param name="CB">Combobox, die disposed werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Combobox aufgerufen werden</remarks>
    Public Sub DisposeComboBox(ByVal CB As System.Windows.Forms.ComboBox)
        ' Disposing a control also removes it from its parent's Controls collection. CB must not
        ' be Nothing, since InvokeRequired is read on it first.
        If (CB.InvokeRequired) Then
            Dim d As New DisposeComboBoxDelegate(AddressOf DisposeComboBox)
            CB.Invoke(d, New Object() {CB})
        Else
            CB.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Disposed die angegebene CheckBox
    ''' </summary>
    ''' <param name="CB">CheckBox, die disposed werden soll</param>
    ''' <remarks>Kann als Delegate fuer die CheckBox aufgerufen werden</remarks>
    Public Sub DisposeCheckBox(ByVal CB As System.Windows.Forms.CheckBox)
        If (CB.InvokeRequired) Then
            Dim d As New DisposeCheckBoxDelegate(AddressOf DisposeCheckBox)
            CB.Invoke(d, New Object() {CB})
        Else
            CB.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Disposed das angegebene Panel
    ''' </summary>
    ''' <param name="CB">Panel, das disposed werden soll</param>
    ''' <remarks>Kann als Delegate fuer das Panel aufgerufen werden</remarks>
    Public Sub DisposePanel(ByVal CB As System.Windows.Forms.Panel)
        If (CB.InvokeRequired) Then
            Dim d As New DisposePanelDelegate(AddressOf DisposePanel)
            CB.Invoke(d, New Object() {CB})
        Else
            CB.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Disposed das angegebene Label
    ''' </summary>
    ''' <param name="CB">Label, das disposed werden soll</param>
    ''' <remarks>Kann als Delegate fuer das Label aufgerufen werden</remarks>
    Public Sub DisposeLabel(ByVal CB As System.Windows.Forms.Label)
        If (CB.InvokeRequired) Then
            Dim d As New DisposeLabelDelegate(AddressOf DisposeLabel)
            CB.Invoke(d, New Object() {CB})
        Else
            CB.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Disposed die angegebene Textbox
    ''' </summary>
    ''' <param name="CB">Textbox, die disposed werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Textbox aufgerufen werden</remarks>
    Public Sub DisposeTextBox(ByVal CB As System.Windows.Forms.TextBox)
        If (CB.InvokeRequired) Then
            Dim d As New DisposeTextBoxDelegate(AddressOf DisposeTextBox)
            CB.Invoke(d, New Object() {CB})
        Else
            CB.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Disposed die angegebene Masked Textbox
    ''' </summary>
    ''' <param name="CB">Masked Textbox, die disposed werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Masked Textbox aufgerufen werden</remarks>
    Public Sub DisposeMaskedTextBox(ByVal CB As System.Windows.Forms.MaskedTextBox)
        If (CB.InvokeRequired) Then
            Dim d As New DisposeMaskedTextBoxDelegate(AddressOf DisposeMaskedTextBox)
            CB.Invoke(d, New Object() {CB})
        Else
            CB.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Haken der angegebenen Checkbox
    ''' </summary>
    ''' <param name="CB">CheckBox, die gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Checkboxes aufgerufen werden</remarks>
    Public Sub AppendCheckBoxes(ByVal CB As System.Windows.Forms.CheckBox, ByVal Checked As Boolean)
        If (CB.InvokeRequired) Then
            Dim d As New AppendCheckBoxDelegate(AddressOf AppendCheckBoxes)
            CB.Invoke(d, New Object() {CB, Checked})
        Else
            CB.Checked = Checked
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Text der angegebenen Textbox
    ''' </summary>
    ''' <param name="TB">Textbox, deren Text gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Textboxes aufgerufen werden</remarks>
    Public Sub AppendTextBoxes(ByVal TB As System.Windows.Forms.TextBox, ByVal txt As String)
        If (TB.InvokeRequired) Then
            Dim d As New AppendTextBoxDelegate(AddressOf AppendTextBoxes)
            TB.Invoke(d, New Object() {TB, txt})
        Else
            TB.Text = txt
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Text der angegebenen Masked Textbox
    ''' </summary>
    ''' <param name="MTB">Masked Textbox, deren Text gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Textboxes aufgerufen werden</remarks>
    Public Sub AppendMaskedTextBoxes(ByVal MTB As System.Windows.Forms.MaskedTextBox, ByVal txt As String)
        If (MTB.InvokeRequired) Then
            Dim d As New AppendMaskedTextBoxDelegate(AddressOf AppendMaskedTextBoxes)
            MTB.Invoke(d, New Object() {MTB, txt})
        Else
            MTB.Text = txt
        End If
    End Sub
    ''' <summary>
    ''' Setzt die Auswahl der angegebenen Combobox
    ''' </summary>
    ''' <param name="CB">ComboBox, deren Auswahl gesetzt werden soll</param>
    ''' <param name="Nr">Index des Eintrags, der ausgewaehlt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Comboboxes aufgerufen werden</remarks>
    Public Sub AppendComboBoxes(ByVal CB As System.Windows.Forms.ComboBox, ByVal Nr As Integer)
        If (CB.InvokeRequired) Then
            Dim d As New AppendComboBoxDelegate(AddressOf AppendComboBoxes)
            CB.Invoke(d, New Object() {CB, Nr})
        Else
            ' Nr -1 clears the selection. A value outside the item range makes the ComboBox throw
            ' ArgumentOutOfRangeException.
            CB.SelectedIndex = Nr
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Enable/Disable-Stand des Buttons in der GUI
    ''' </summary>
    ''' <param name="BTN">Button, der gesetzt werden soll</param>
    ''' <param name="Value">Wert, den der Button annehmen soll</param>
    ''' <remarks>Kann als Delegate fuer den Button aufgerufen werden</remarks>
    Public Sub AppendButtons(ByVal BTN As System.Windows.Forms.Button, ByVal Value As Boolean)
        If (BTN.InvokeRequired) Then
            Dim d As New AppendButtonDelegate(AddressOf AppendButtons)
            BTN.Invoke(d, New Object() {BTN, Value})
        Else
            BTN.Enabled = Value
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Text der angegebenen RichTextBox
    ''' </summary>
    ''' <param name="RTB">RichTextBox, deren Text gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die RichTextBox aufgerufen werden</remarks>
    Public Sub AppendRichTextBoxes(ByVal RTB As System.Windows.Forms.RichTextBox, ByVal txt As String)
        ' The whole text is replaced, not extended.
        If (RTB.InvokeRequired) Then
            Dim d As New AppendRichTextBoxDelegate(AddressOf AppendRichTextBoxes)
            RTB.Invoke(d, New Object() {RTB, txt})
        Else
            RTB.Text = txt
        End If
    End Sub
    ''' <summary>
    ''' Always writes to Testmode.rtbSerial1 and replaces its text. The marshalled call goes through
    ''' AppendRichTextBoxes, so the second pass runs the general helper rather than this one.
    ''' </summary>
    Public Sub AppendRichTextBoxes2(ByVal txt As String)
        If (Testmode.rtbSerial1.InvokeRequired) Then
            Dim d As New AppendRichTextBoxDelegate(AddressOf AppendRichTextBoxes)
            Testmode.rtbSerial1.Invoke(d, New Object() {Testmode.rtbSerial1, txt})
        Else
            Testmode.rtbSerial1.Text = txt
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Stand des angegebenen Radiobuttons
    ''' </summary>
    ''' <param name="RB">RadioButton, der gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Radiobuttons aufgerufen werden</remarks>
    Public Sub AppendRadioButton(ByVal RB As System.Windows.Forms.RadioButton, ByVal Checked As Boolean)
        If (RB.InvokeRequired) Then
            Dim d As New AppendRadioButtonDelegate(AddressOf AppendRadioButton)
            RB.Invoke(d, New Object() {RB, Checked})
        Else
            RB.Checked = Checked
        End If
    End Sub
    ''' <summary>
    ''' Setzt den Text des angegebenen Labels
    ''' </summary>
    ''' <param name="TB">Label, dessen Text gesetzt werden soll</param>
    ''' <remarks>Kann als Delegate fuer die Labels aufgerufen werden</remarks>
    Public Sub AppendLabels(ByVal TB As System.Windows.Forms.Label, ByVal txt As String)
        If (TB.InvokeRequired) Then
            Dim d As New AppendLabelDelegate(AddressOf AppendLabels)
            TB.Invoke(d, New Object() {TB, txt})
        Else
            TB.Text = txt
        End If
    End Sub
    ''' <summary>
    ''' Ruft neue Eingabefelder für ein Boot-Kommando in der Oberflaeche auf
    ''' </summary>
    Public Sub AddBootCommand()
        ' The counter is raised before AddItems, so the new row is built with the new number.
        ' Going from 2 rows to 3, for example, creates the controls ending in "3".
        LaufnummerBoot = LaufnummerBoot + 1

        AddItems("Boot", LaufnummerBoot)
        If LaufnummerBoot < 10 Then Start.btnAddBootCmd.Enabled = True Else Start.btnAddBootCmd.Enabled = False
        ' After an add there are at least two rows, so removing is possible again.
        Start.btnRemoveBootCmd.Enabled = True
    End Sub
    ''' <summary>
    ''' Loescht die Eingabefelder von Boot-Kommando aus der Oberflaeche
    ''' </summary>
    Public Sub RemoveBootCommand()
        ' Row 1 is never removed, so at least one boot row always stays. RemoveItems runs before
        ' the decrement because it finds the controls by the current, last number.
        If LaufnummerBoot > 1 Then
            RemoveItems("Boot", LaufnummerBoot)
            LaufnummerBoot = LaufnummerBoot - 1
        End If
        ' With one row left the remove button is disabled. Adding is enabled again in every case,
        ' because the count did not grow.
        If LaufnummerBoot <= 1 Then Start.btnRemoveBootCmd.Enabled = False Else Start.btnRemoveBootCmd.Enabled = True
        Start.btnAddBootCmd.Enabled = True
    End Sub
    ''' <summary>
    ''' Ruft neue Eingabefelder für ein Shutdown-Kommando in der Oberflaeche auf
    ''' </summary>
    Public Sub AddShtdCommand()
        ' The counter is raised before AddItems, so the new row gets the new number.
        LaufnummerShtd = LaufnummerShtd + 1

        AddItems("Shtd", LaufnummerShtd)
        ' The add button stays enabled below 10 rows and is disabled once the tenth row exists, so
        ' at most ten shutdown rows are built here.
        If LaufnummerShtd < 10 Then Start.btnAddShtdCmd.Enabled = True Else Start.btnAddShtdCmd.Enabled = False
        Start.btnRemoveShtdCmd.Enabled = True
    End Sub
    ''' <summary>
    ''' Loescht die Eingabefelder von Shutdown-Kommando aus der Oberflaeche
    ''' </summary>
    Public Sub RemoveShtdCommand()
        ' Row 1 is never removed. RemoveItems runs before the decrement because it finds the
        ' controls by the current, last number.
        If LaufnummerShtd > 1 Then
            RemoveItems("Shtd", LaufnummerShtd)
            LaufnummerShtd = LaufnummerShtd - 1
        End If
        ' With one row left the remove button is disabled. Adding is enabled again in every case.
        If LaufnummerShtd <= 1 Then Start.btnRemoveShtdCmd.Enabled = False Else Start.btnRemoveShtdCmd.Enabled = True
        Start.btnAddShtdCmd.Enabled = True
    End Sub
    ''' <summary>
    ''' Ruft neue Eingabefelder für ein Kommando in der Oberflaeche auf
    ''' </summary>
    ''' <param name="Sender">String der Art des Kommandos enthaelt</param>
    ''' <param name="Laufnummer">Int, der angibt welches Kommando geladen werden soll</param>
    Public Sub AddItems(ByVal Sender As String, ByVal Laufnummer As Integer)
        ' Builds one boot or shutdown command row and places it on its tab. It uses Start directly
        ' and does not marshal, so it has to run on the UI thread; AddFromSerial is the variant
        ' that goes through the helpers.
        Dim cb As New System.Windows.Forms.ComboBox
        Dim tb As New System.Windows.Forms.TextBox
        Dim mtbdelay As New System.Windows.Forms.Label
        Dim lbms As New System.Windows.Forms.Label
        Dim mtb As New System.Windows.Forms.MaskedTextBox
        Dim mtbDelay1 As New System.Windows.Forms.MaskedTextBox
        Dim cbxHexOnly As New System.Windows.Forms.CheckBox
        Dim cbCommChn As New System.Windows.Forms.ComboBox
        Dim cbGPO As New System.Windows.Forms.ComboBox
        'Combobox
        cb.Name = "cb" + Sender + "Command" + Laufnummer.ToString
        ' Rows are 30 pixels apart starting at y 100, so row 1 sits at y 100 and row 3 at y 160.
        ' The two labels use a base of 104, 4 pixels lower than the boxes. Each name is the only
        ' later link to its control. RemoveItems, RemoveFromSerial and
        ' EditBootSettings/EditShtdSettings rebuild the same pattern, for example
        ' "cbBootCommand3".
        cb.Location = New System.Drawing.Point(114, (100 + (Laufnummer - 1) * 30))
        cb.Size = New System.Drawing.Point(250, 21)
        cb.DropDownStyle = ComboBoxStyle.DropDownList
        'Textbox
        tb.Name = "tb" + Sender + "Command" + Laufnummer.ToString
        tb.Location = New System.Drawing.Point(384, (100 + (Laufnummer - 1) * 30))
        tb.Size = New System.Drawing.Point(350, 20)
        ' The command text and the Hex box start disabled. Further down they are enabled only when
        ' the tab's edit flag is set. EditBootSettings and EditShtdSettings switch these same two
        ' controls later.
        tb.Enabled = False
        ' Typing is limited to 40 characters. Text set from code through AppendTextBoxes is not
        ' cut to this length.
        tb.MaxLength = 40
        'Maskedtextbox delay
        mtbDelay1.Name = "mtb" + Sender + "Delay" + Laufnummer.ToString
        mtbDelay1.Location = New System.Drawing.Point(834, (100 + (Laufnummer - 1) * 30))
        mtbDelay1.Size = New System.Drawing.Point(25, 20)
        mtbDelay1.Text = "1"
        ' Mask "09" takes one required digit and one optional digit, so the delay is 0 to 99. The
        ' label beside the box shows the unit "s".
        mtbDelay1.Mask = "09"
        'Label Delay
        mtbdelay.Name = "lb" + Sender + "Delay" + Laufnummer.ToString
        mtbdelay.Location = New System.Drawing.Point(794, (104 + (Laufnummer - 1) * 30))
        mtbdelay.Size = New System.Drawing.Point(34, 13)
        mtbdelay.Text = "Delay"
        'Label ms
        lbms.Name = "lb" + Sender + "ms" + Laufnummer.ToString
        lbms.Location = New System.Drawing.Point(861, (104 + (Laufnummer - 1) * 30))
        lbms.Size = New System.Drawing.Point(20, 13)
        ' The name ends in "ms" while the text is "s". RemoveItems and RemoveFromSerial look the
        ' label up by the "ms" name, so the name has to stay in step with them.
        lbms.Text = "s"
        'Hex-Checkbox
        cbxHexOnly.Name = "cbx" + Sender + "Hex" + Laufnummer.ToString
        cbxHexOnly.Location = New System.Drawing.Point(740, (100 + (Laufnummer - 1) * 30))
        cbxHexOnly.Text = "Hex"
        cbxHexOnly.Enabled = False
        'Kommunikationskanal
        cbCommChn.Name = "cb" + Sender + Laufnummer.ToString
        cbCommChn.Location = New System.Drawing.Point(13, (100 + (Laufnummer - 1) * 30))
        cbCommChn.Size = New System.Drawing.Point(70, 21)
        cbCommChn.DropDownStyle = ComboBoxStyle.DropDownList
        ' The order of these items fixes their SelectedIndex, from 0 for "RS-1" to 5 for "GPO 2".
        cbCommChn.Items.Add("RS-1")
        cbCommChn.Items.Add("RS-2")
        cbCommChn.Items.Add("Eth. 1")
        cbCommChn.Items.Add("Eth. 2")
        cbCommChn.Items.Add("GPO 1")
        cbCommChn.Items.Add("GPO 2")
        'GPO-Box
        cbGPO.Name = "cb" + Sender + "GPO" + Laufnummer.ToString
        ' The GPO combo takes the same spot as the command combo and starts hidden, so the command
        ' combo is what shows. Its items give index 0 "close", 1 "open" and 2 "pulse".
        cbGPO.Location = New System.Drawing.Point(114, (100 + (Laufnummer - 1) * 30))
        cbGPO.Size = New System.Drawing.Point(70, 21)
        cbGPO.DropDownStyle = ComboBoxStyle.DropDownList
        cbGPO.Items.Add("close")
        cbGPO.Items.Add("open")
        cbGPO.Items.Add("pulse")
        cbGPO.Visible = False
        ' Only "Boot" and "Shtd" put the controls on a tab. For any other Sender the row is
        ' created and wired to handlers but never shown.
        If Sender = "Boot" Then
            If EditBoot = True Then
                tb.Enabled = True
                cbxHexOnly.Enabled = True
            End If
            Start.tpBoot.Controls.Add(cb)
            Start.tpBoot.Controls.Add(tb)
            Start.tpBoot.Controls.Add(mtbDelay1)
            Start.tpBoot.Controls.Add(mtbdelay)
            Start.tpBoot.Controls.Add(lbms)
            Start.tpBoot.Controls.Add(cbxHexOnly)
            Start.tpBoot.Controls.Add(cbCommChn)
            Start.tpBoot.Controls.Add(cbGPO)
        End If

        If Sender = "Shtd" Then
            If EditShutdown = True Then
                tb.Enabled = True
                cbxHexOnly.Enabled = True
            End If
            Start.tpShtd.Controls.Add(cb)
            Start.tpShtd.Controls.Add(tb)
            Start.tpShtd.Controls.Add(mtbDelay1)
            Start.tpShtd.Controls.Add(mtbdelay)
            Start.tpShtd.Controls.Add(lbms)
            Start.tpShtd.Controls.Add(cbxHexOnly)
            Start.tpShtd.Controls.Add(cbCommChn)
            Start.tpShtd.Controls.Add(cbGPO)
        End If

        AddHandler tb.MouseHover, AddressOf Start.tbMouseHover
        ' Both events go to the same handler. One selection change normally raises both, so the
        ' handler can run twice for a single change.
        AddHandler cb.SelectedIndexChanged, AddressOf Start.cbPortChanged
        AddHandler cb.SelectedValueChanged, AddressOf Start.cbPortChanged
        AddHandler cbxHexOnly.CheckedChanged, AddressOf Start.cbxCheckChanged
        AddHandler cbCommChn.SelectedIndexChanged, AddressOf Start.cbPortEdited
        AddHandler cbCommChn.SelectedValueChanged, AddressOf Start.cbPortEdited
    End Sub
    ''' <summary>
    ''' Ruft neue Eingabefelder für ein Running-Kommando in der Oberflaeche auf
    ''' </summary>
    ''' <param name="Sender">String der Art des Kommandos enthaelt, das geladen werden soll</param>
    ''' <param name="Laufnummer">Int, der angibt welches Kommando geladen werden soll</param>
    Public Sub AddRunItems(ByVal Sender As String, ByVal Laufnummer As Integer)
        ' Builds a row for the running tab. Its columns are further right than on boot and
        ' shutdown rows, for example the command combo at x 227 instead of 114. Nothing is placed
        ' unless Sender is "Run".
        Dim cb As New System.Windows.Forms.ComboBox
        Dim tb As New System.Windows.Forms.TextBox
        Dim mtbChannelName As New System.Windows.Forms.MaskedTextBox
        Dim cbxHexOnly As New System.Windows.Forms.CheckBox
        Dim cbCommChn As New System.Windows.Forms.ComboBox
        Dim cbGPO As New System.Windows.Forms.ComboBox
        Dim cbSub As New System.Windows.Forms.ComboBox
        Dim ChannelName As New System.Windows.Forms.TextBox
        Dim cbxSub As New System.Windows.Forms.CheckBox
        Dim cbxHexOnlySub As New System.Windows.Forms.CheckBox
        'Combobox
        cb.Name = "cb" + Sender + "Command" + Laufnummer.ToString
        cb.Location = New System.Drawing.Point(227, (100 + (Laufnummer - 1) * 30))
        cb.Size = New System.Drawing.Point(250, 21)
        cb.DropDownStyle = ComboBoxStyle.DropDownList
        'Textbox
        tb.Name = "tb" + Sender + "Command" + Laufnummer.ToString
        tb.Location = New System.Drawing.Point(497, (100 + (Laufnummer - 1) * 30))
        tb.Size = New System.Drawing.Point(350, 20)
        tb.Enabled = False
        tb.MaxLength = 40

        'Hex-Checkbox
        cbxHexOnly.Name = "cbx" + Sender + "Hex" + Laufnummer.ToString
        cbxHexOnly.Location = New System.Drawing.Point(853, (100 + (Laufnummer - 1) * 30))
        cbxHexOnly.Text = "Hex"
        cbxHexOnly.Enabled = False
        'Kommunikationskanal
        cbCommChn.Name = "cb" + Sender + Laufnummer.ToString
        cbCommChn.Location = New System.Drawing.Point(13, (100 + (Laufnummer - 1) * 30))
        cbCommChn.Size = New System.Drawing.Point(70, 21)
        cbCommChn.DropDownStyle = ComboBoxStyle.DropDownList
        cbCommChn.Items.Add("RS-1")
        cbCommChn.Items.Add("RS-2")
        cbCommChn.Items.Add("Eth. 1")
        cbCommChn.Items.Add("Eth. 2")
        cbCommChn.Items.Add("GPO 1")
        cbCommChn.Items.Add("GPO 2")
        'GPO-Box
        cbGPO.Name = "cb" + Sender + "GPO" + Laufnummer.ToString
        cbGPO.Location = New System.Drawing.Point(114, (100 + (Laufnummer - 1) * 30))
        cbGPO.Size = New System.Drawing.Point(70, 21)
        cbGPO.DropDownStyle = ComboBoxStyle.DropDownList
        cbGPO.Items.Add("close")
        cbGPO.Items.Add("open")
        cbGPO.Items.Add("pulse")
        cbGPO.Visible = False
        If Sender = "Run" Then
            If EditRunning = True Then
                tb.Enabled = True
                cbxHexOnly.Enabled = True
            End If

            'Maskedtextbox channelname
            mtbChannelName.Name = "mtb" + Sender + "ChannelName" + Laufnummer.ToString
            mtbChannelName.Location = New System.Drawing.Point(785, (100 + (Laufnummer - 1) * 30))
            mtbChannelName.Size = New System.Drawing.Point(110, 20)
            ' Mask "Aaaaaaaaaa" needs one letter or digit followed by up to nine more, so a
            ' channel name has 1 to 10 alphanumeric characters.
            mtbChannelName.Mask = "Aaaaaaaaaa"

            Start.tpRun.Controls.Add(cb)
            Start.tpRun.Controls.Add(tb)
            Start.tpRun.Controls.Add(mtbChannelName)
            Start.tpRun.Controls.Add(cbxHexOnly)
            Start.tpRun.Controls.Add(cbCommChn)
        End If

        AddHandler tb.MouseHover, AddressOf Start.tbMouseHover
        AddHandler cb.SelectedIndexChanged, AddressOf Start.cbPortChanged
        AddHandler cb.SelectedValueChanged, AddressOf Start.cbPortChanged
        AddHandler cbxHexOnly.CheckedChanged, AddressOf Start.cbxCheckChanged
        AddHandler cbCommChn.SelectedIndexChanged, AddressOf Start.cbPortEdited
        AddHandler cbCommChn.SelectedValueChanged, AddressOf Start.cbPortEdited
    End Sub
    ''' <summary>
    ''' Loescht die Eingabefelder für ein Kommando aus der Oberflaeche
    ''' </summary>
    ''' <param name="Sender">String der Art des Kommandos enthaelt, das geloescht werden soll</param>
    ''' <param name="Laufnummer">Int, der angibt welches Kommando geloescht werden soll</param>
    Public Sub RemoveItems(ByVal Sender As String, ByVal Laufnummer As Integer)
        ' Removes the row numbered Laufnummer from the boot tab or, for any other Sender, from the
        ' shutdown tab. It changes no counter and does no marshalling, so it has to run on the UI
        ' thread. Every control of the row must exist: a name that is not found gives Nothing, and
        ' its Dispose call then throws. Disposing a control also takes it out of its tab's
        ' Controls collection, which is what makes the row disappear.
        Dim cb As System.Windows.Forms.ComboBox
        Dim tb As System.Windows.Forms.TextBox
        Dim mtb As System.Windows.Forms.MaskedTextBox
        Dim lbDelay As System.Windows.Forms.Label
        Dim lbms As System.Windows.Forms.Label
        Dim cbx As System.Windows.Forms.CheckBox
        Dim cbCommChn As System.Windows.Forms.ComboBox
        Dim cbGPO As System.Windows.Forms.ComboBox
        ' The controls are found only by the names AddItems gave them, so the name patterns there
        ' and here must stay identical. For Sender "Boot" and Laufnummer 3 this looks up
        ' cbBootCommand3, tbBootCommand3, mtbBootDelay3, lbBootDelay3, lbBootms3, cbxBootHex3,
        ' cbBoot3 and cbBootGPO3.
        If Sender = "Boot" Then
            cb = DirectCast(Start.tpBoot.Controls(("cb" + Sender + "Command" + Laufnummer.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            tb = DirectCast(Start.tpBoot.Controls(("tb" + Sender + "Command" + Laufnummer.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            mtb = DirectCast(Start.tpBoot.Controls(("mtb" + Sender + "Delay" + Laufnummer.ToString)), System.Windows.Forms.MaskedTextBox) 'Maskedtextbox deklarieren
            lbDelay = DirectCast(Start.tpBoot.Controls(("lb" + Sender + "Delay" + Laufnummer.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            lbms = DirectCast(Start.tpBoot.Controls(("lb" + Sender + "ms" + Laufnummer.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            cbx = DirectCast(Start.tpBoot.Controls(("cbx" + Sender + "Hex" + Laufnummer.ToString)), System.Windows.Forms.CheckBox) 'Checkbox deklarieren
            cbCommChn = DirectCast(Start.tpBoot.Controls(("cb" + Sender + Laufnummer.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            cbGPO = DirectCast(Start.tpBoot.Controls(("cb" + Sender + "GPO" + Laufnummer.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
        Else
            cb = DirectCast(Start.tpShtd.Controls(("cb" + Sender + "Command" + Laufnummer.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            tb = DirectCast(Start.tpShtd.Controls(("tb" + Sender + "Command" + Laufnummer.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            mtb = DirectCast(Start.tpShtd.Controls(("mtb" + Sender + "Delay" + Laufnummer.ToString)), System.Windows.Forms.MaskedTextBox)
            lbDelay = DirectCast(Start.tpShtd.Controls(("lb" + Sender + "Delay" + Laufnummer.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            lbms = DirectCast(Start.tpShtd.Controls(("lb" + Sender + "ms" + Laufnummer.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            cbx = DirectCast(Start.tpShtd.Controls(("cbx" + Sender + "Hex" + Laufnummer.ToString)), System.Windows.Forms.CheckBox)
            cbCommChn = DirectCast(Start.tpShtd.Controls(("cb" + Sender + Laufnummer.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            cbGPO = DirectCast(Start.tpShtd.Controls(("cb" + Sender + "GPO" + Laufnummer.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
        End If
        'loeschen
        cb.Dispose()
        tb.Dispose()
        mtb.Dispose()
        lbDelay.Dispose()
        lbms.Dispose()
        cbx.Dispose()
        cbCommChn.Dispose()
        cbGPO.Dispose()
    End Sub
    ''' <summary>
    ''' Loescht die Eingabefelder für ein Kommando aus der seriellen Schnittstelle
    ''' </summary>
    ''' <param name="Sender">String der Art des Kommandos enthaelt, das geloescht werden soll</param>
    ''' <param name="Form">Form als Start, in dem die verschiedenen Inhalte geladen werden sollen</param>
    Public Sub RemoveFromSerial(ByVal Sender As String, ByVal Form As Start)
        ' Removes the last row. Its number comes from LaufnummerBoot or LaufnummerShtd rather than
        ' from a parameter, and the counter is not changed here. The disposals go through the
        ' marshalling helpers, so this can be called from a thread other than the UI thread. A
        ' control that is not found reaches its helper as Nothing, and that helper throws when it
        ' reads InvokeRequired.
        Dim cb As System.Windows.Forms.ComboBox
        Dim tb As System.Windows.Forms.TextBox
        Dim mtb As System.Windows.Forms.MaskedTextBox
        Dim lbDelay As System.Windows.Forms.Label
        Dim lbms As System.Windows.Forms.Label
        Dim cbx As System.Windows.Forms.CheckBox
        Dim cbCommChn As System.Windows.Forms.ComboBox
        Dim cbGPO As System.Windows.Forms.ComboBox
        If Sender = "Boot" Then
            cb = DirectCast(Form.tpBoot.Controls(("cb" + Sender + "Command" + LaufnummerBoot.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            tb = DirectCast(Form.tpBoot.Controls(("tb" + Sender + "Command" + LaufnummerBoot.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            mtb = DirectCast(Form.tpBoot.Controls(("mtb" + Sender + "Delay" + LaufnummerBoot.ToString)), System.Windows.Forms.MaskedTextBox)
            lbDelay = DirectCast(Form.tpBoot.Controls(("lb" + Sender + "Delay" + LaufnummerBoot.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            lbms = DirectCast(Form.tpBoot.Controls(("lb" + Sender + "ms" + LaufnummerBoot.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            cbx = DirectCast(Form.tpBoot.Controls(("cbx" + Sender + "Hex" + LaufnummerBoot.ToString)), System.Windows.Forms.CheckBox) 'Checkbox deklarieren
            cbCommChn = DirectCast(Form.tpBoot.Controls(("cb" + Sender + LaufnummerBoot.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            cbGPO = DirectCast(Form.tpBoot.Controls(("cb" + Sender + "GPO" + LaufnummerBoot.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
        Else
            cb = DirectCast(Form.tpShtd.Controls(("cb" + Sender + "Command" + LaufnummerShtd.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            tb = DirectCast(Form.tpShtd.Controls(("tb" + Sender + "Command" + LaufnummerShtd.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            mtb = DirectCast(Form.tpShtd.Controls(("mtb" + Sender + "Delay" + LaufnummerShtd.ToString)), System.Windows.Forms.MaskedTextBox)
            lbDelay = DirectCast(Form.tpShtd.Controls(("lb" + Sender + "Delay" + LaufnummerShtd.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            lbms = DirectCast(Form.tpShtd.Controls(("lb" + Sender + "ms" + LaufnummerShtd.ToString)), System.Windows.Forms.Label) 'Label deklarieren
            cbx = DirectCast(Form.tpShtd.Controls(("cbx" + Sender + "Hex" + LaufnummerShtd.ToString)), System.Windows.Forms.CheckBox)
            cbCommChn = DirectCast(Form.tpShtd.Controls(("cb" + Sender + LaufnummerShtd.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            cbGPO = DirectCast(Form.tpShtd.Controls(("cb" + Sender + "GPO" + LaufnummerShtd.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
        End If
        'loeschen
        DisposeComboBox(cb)
        DisposeTextBox(tb)
        DisposeMaskedTextBox(mtb)
        DisposeLabel(lbDelay)
        DisposeLabel(lbms)
        DisposeCheckBox(cbx)
        DisposeComboBox(cbCommChn)
        DisposeComboBox(cbGPO)
    End Sub
    ''' <summary>
    ''' Ruft neue Eingabefelder für ein Kommando aus der seriellen Schnittstelle auf
    ''' </summary>
    ''' <param name="Sender">String der Art des Kommandos enthaelt, das geladen werden soll</param>
    ''' <param name="Form">Form als Start, in dem die verschiedenen Inhalte geladen werden sollen</param>
    ''' <param name="Laufnummer">Int, der angibt welches Kommando geladen werden soll</param>
    Public Sub AddFromSerial(ByVal Sender As String, ByVal Form As Start, ByVal Laufnummer As Integer)
        ' Builds the same row as AddItems, with the same positions and names, but places every
        ' control through the Add helpers so it can be called from a thread other than the UI
        ' thread. Unlike AddItems, the delay box gets no start text and is also enabled when the
        ' edit flag is set. A row built twice with the same Laufnummer would share its names, and
        ' the lookups by name would only find the first of them.
        Dim cb As New System.Windows.Forms.ComboBox
        Dim tb As New System.Windows.Forms.TextBox
        Dim mtbdelay As New System.Windows.Forms.Label
        Dim lbms As New System.Windows.Forms.Label
        Dim mtb2 As New System.Windows.Forms.MaskedTextBox
        Dim mtbDelay1 As New System.Windows.Forms.MaskedTextBox
        Dim cbxHexOnly As New System.Windows.Forms.CheckBox
        Dim cbCommChn As New System.Windows.Forms.ComboBox
        Dim cbGPO As New System.Windows.Forms.ComboBox
        'Combobox
        cb.Name = "cb" + Sender + "Command" + Laufnummer.ToString
        cb.Location = New System.Drawing.Point(114, (100 + (Laufnummer - 1) * 30))
        cb.Size = New System.Drawing.Point(250, 21)
        cb.DropDownStyle = ComboBoxStyle.DropDownList
        'Textbox
        tb.Name = "tb" + Sender + "Command" + Laufnummer.ToString
        tb.Location = New System.Drawing.Point(384, (100 + (Laufnummer - 1) * 30))
        tb.Size = New System.Drawing.Point(350, 20)
        tb.Enabled = False
        tb.MaxLength = 40
        'Maskedtextbox delay
        mtbDelay1.Name = "mtb" + Sender + "Delay" + Laufnummer.ToString
        mtbDelay1.Location = New System.Drawing.Point(834, (100 + (Laufnummer - 1) * 30))
        mtbDelay1.Size = New System.Drawing.Point(25, 20)
        mtbDelay1.Mask = "09"
        'Label Delay
        mtbdelay.Name = "lb" + Sender + "Delay" + Laufnummer.ToString
        mtbdelay.Location = New System.Drawing.Point(794, (104 + (Laufnummer - 1) * 30))
        mtbdelay.Size = New System.Drawing.Point(34, 13)
        mtbdelay.Text = "Delay"
        'Label ms
        lbms.Name = "lb" + Sender + "ms" + Laufnummer.ToString
        lbms.Location = New System.Drawing.Point(861, (104 + (Laufnummer - 1) * 30))
        lbms.Size = New System.Drawing.Point(20, 13)
        lbms.Text = "s"
        'Hex-Checkbox
        cbxHexOnly.Name = "cbx" + Sender + "Hex" + Laufnummer.ToString
        cbxHexOnly.Location = New System.Drawing.Point(740, (100 + (Laufnummer - 1) * 30))
        cbxHexOnly.Text = "Hex"
        cbxHexOnly.Enabled = False
        'Kommunikationskanal
        cbCommChn.Name = "cb" + Sender + Laufnummer.ToString
        cbCommChn.Location = New System.Drawing.Point(13, (100 + (Laufnummer - 1) * 30))
        cbCommChn.Size = New System.Drawing.Point(70, 21)
        cbCommChn.DropDownStyle = ComboBoxStyle.DropDownList
        cbCommChn.Items.Add("RS-1")
        cbCommChn.Items.Add("RS-2")
        cbCommChn.Items.Add("Eth. 1")
        cbCommChn.Items.Add("Eth. 2")
        cbCommChn.Items.Add("GPO 1")
        cbCommChn.Items.Add("GPO 2")
        'GPO-Box
        cbGPO.Name = "cb" + Sender + "GPO" + Laufnummer.ToString
        cbGPO.Location = New System.Drawing.Point(114, (100 + (Laufnummer - 1) * 30))
        cbGPO.Size = New System.Drawing.Point(70, 21)
        cbGPO.DropDownStyle = ComboBoxStyle.DropDownList
        cbGPO.Items.Add("close")
        cbGPO.Items.Add("open")
        cbGPO.Items.Add("pulse")
        cbGPO.Visible = False
        ' The controls are created on the calling thread. Only adding them to the tab is handed to
        ' the UI thread by the helpers.
        If Sender = "Boot" Then
            If EditBoot = True Then
                tb.Enabled = True
                mtbDelay1.Enabled = True
                cbxHexOnly.Enabled = True
            End If
            AddComboBox(cb, Form, "Boot")
            AddTextBox(tb, Form, "Boot")
            AddMaskedTextBox(mtbDelay1, Form, "Boot")
            AddLabel(mtbdelay, Form, "Boot")
            AddLabel(lbms, Form, "Boot")
            AddCheckBox(cbxHexOnly, Form, "Boot")
            AddComboBox(cbCommChn, Form, "Boot")
            AddComboBox(cbGPO, Form, "Boot")
        End If
        If Sender = "Shtd" Then
            If EditShutdown = True Then
                tb.Enabled = True
                mtbDelay1.Enabled = True
                cbxHexOnly.Enabled = True
            End If
            AddComboBox(cb, Form, "Shtd")
            AddTextBox(tb, Form, "Shtd")
            AddMaskedTextBox(mtbDelay1, Form, "Shtd")
            AddLabel(mtbdelay, Form, "Shtd")
            AddLabel(lbms, Form, "Shtd")
            AddCheckBox(cbxHexOnly, Form, "Shtd")
            AddComboBox(cbCommChn, Form, "Shtd")
            AddComboBox(cbGPO, Form, "Shtd")
        End If

        If Sender = "Run" Then
        End If

        AddHandler tb.MouseHover, AddressOf Form.tbMouseHover
        AddHandler cb.SelectedIndexChanged, AddressOf Form.cbPortChanged
        AddHandler cb.SelectedValueChanged, AddressOf Form.cbPortChanged
        AddHandler cbxHexOnly.CheckedChanged, AddressOf Form.cbxCheckChanged
        AddHandler cbCommChn.SelectedIndexChanged, AddressOf Form.cbPortEdited
        AddHandler cbCommChn.SelectedValueChanged, AddressOf Form.cbPortEdited
    End Sub
    ''' <summary>
    ''' Aktiviert/Deaktiviert die Eingabefelder fuer die Boot-Kommandos
    ''' </summary>
    ''' <param name="Form">Form, in der die Felder vorhanden sind</param>
    ''' <param name="State">True/False, welchen Wert die Felder annehmen sollen</param>
    Public Sub EditBootSettings(ByVal Form As Start, ByVal State As Boolean)
        ' Walks rows 1 to LaufnummerBoot and switches only the command text box and Hex box of
        ' each row. The channel, command combo and delay stay as they are. Every row up to the
        ' counter must exist on the boot tab, or the lookup gives Nothing and the Enabled
        ' assignment throws. With a counter of 0 the loop body does not run. There is no
        ' marshalling here, so it runs on the UI thread only.
        Dim tb As String = LaufnummerBoot.ToString 'Primaerschleife bestimmen
        Dim cbHex As New System.Windows.Forms.CheckBox
        Dim tb2 As New System.Windows.Forms.TextBox
        Dim sum1 As Integer = CInt(tb) 'Primaerschleife int-konvertieren
        For counter As Integer = 1 To sum1 'Mittels for-next-Schleife cbx und tb durchlaufen
            cbHex = DirectCast(Start.tpBoot.Controls(("cbxBootHex" + counter.ToString)), System.Windows.Forms.CheckBox) 'Checkbox deklarieren
            cbHex.Enabled = State
            tb2 = DirectCast(Start.tpBoot.Controls(("tbBootCommand" + counter.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            tb2.Enabled = State
        Next
    End Sub
    ''' <summary>
    ''' Aktiviert/Deaktiviert die Eingabefelder fuer die Shutdown-Kommandos
    ''' </summary>
    ''' <param name="Form">Form, in der die Felder vorhanden sind</param>
    ''' <param name="State">True/False, welchen Wert die Felder annehmen sollen</param>
    Public Sub EditShtdSettings(ByVal Form As Start, ByVal State As Boolean)
        ' Same walk over the shutdown rows, using the names cbxShtdHex<n> and tbShtdCommand<n>.
        Dim tb As String = LaufnummerShtd.ToString 'Primaerschleife bestimmen
        Dim cbHex As New System.Windows.Forms.CheckBox
        Dim tb2 As New System.Windows.Forms.TextBox
        Dim sum1 As Integer = CInt(tb) 'Primaerschleife int-konvertieren
        For counter As Integer = 1 To sum1 'Mittels for-next-Schleife cbx und tb durchlaufen
            cbHex = DirectCast(Start.tpShtd.Controls(("cbxShtdHex" + counter.ToString)), System.Windows.Forms.CheckBox) 'Checkbox deklarieren
            cbHex.Enabled = State
            tb2 = DirectCast(Start.tpShtd.Controls(("tbShtdCommand" + counter.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            tb2.Enabled = State
        Next
    End Sub
    ''' <summary>
    ''' Aktiviert/Deaktiviert die Eingabefelder fuer die Run-Kommandos
    ''' </summary>
    ''' <param name="Form">Form, in der die Felder vorhanden sind</param>
    ''' <param name="State">True/False, welchen Wert die Felder annehmen sollen</param>
    Public Sub EditRunSettings(ByVal Form As Start, ByVal State As Boolean)
        ' Besides the main text box and Hex box, each run row up to LaufnummerRun must also have
        ' controls named cbxSub<n>, tbRunCommandSub<n>, cbxRunHexSub<n> and cbSub<n>. A missing
        ' one gives Nothing, and the first use of it throws.
        Dim tb As String = LaufnummerRun.ToString 'Primaerschleife bestimmen
        Dim cbHex As New System.Windows.Forms.CheckBox
        Dim tb2 As New System.Windows.Forms.TextBox
        Dim cb As System.Windows.Forms.CheckBox
        Dim tb3 As System.Windows.Forms.TextBox
        Dim cb2 As System.Windows.Forms.CheckBox
        Dim cbSub As System.Windows.Forms.ComboBox
        Dim sum1 As Integer = CInt(tb) 'Primaerschleife int-konvertieren
        For counter As Integer = 1 To sum1 'Mittels for-next-Schleife cbx und tb durchlaufen
            cbHex = DirectCast(Start.tpRun.Controls(("cbxRunHex" + counter.ToString)), System.Windows.Forms.CheckBox) 'Checkbox deklarieren
            cbHex.Enabled = State
            tb2 = DirectCast(Start.tpRun.Controls(("tbRunCommand" + counter.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            tb2.Enabled = State


            cb = DirectCast(Start.tpRun.Controls(("cbxSub" + counter.ToString)), System.Windows.Forms.CheckBox)
            tb3 = DirectCast(Start.tpRun.Controls(("tbRunCommandSub" + counter.ToString)), System.Windows.Forms.TextBox) 'Textbox deklarieren
            cb2 = DirectCast(Start.tpRun.Controls(("cbxRunHexSub" + counter.ToString)), System.Windows.Forms.CheckBox)
            cbSub = DirectCast(Start.tpRun.Controls(("cbSub" + counter.ToString)), System.Windows.Forms.ComboBox) 'Combobox deklarieren
            ' The sub command text and its Hex box are enabled only when State is True, the sub
            ' checkbox is ticked and a sub entry is selected. In every other case they are
            ' disabled, including whenever State is False. "And" evaluates all three parts, so cb
            ' and cbSub must both exist even when State is False.
            If cb.Checked = True And State = True And cbSub.SelectedIndex > -1 Then
                tb3.Enabled = True
                cb2.Enabled = True
            Else
                tb3.Enabled = False
                cb2.Enabled = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Faerbt die Receiver-Rechtecke
    ''' </summary>
    ''' <param name="Origin">Run/Sub, wird das Checkbox eines Run oder Sub-Kommandos angeklickt</param>
    ''' <param name="Where">Sender des Funkspruchs 1-8</param>
    ''' <param name="Pos">Farbe des aktiven Punkts</param>
    Public Sub Colorize(ByVal Origin As String, ByVal Where As String, ByVal Pos As String)
        ' Pos picks the colour, from "0" red to "5" gray. Where picks one of eight shapes, "1" to
        ' "8". Origin "Run" or "Sub" picks the set of shapes. All three are compared as strings,
        ' so "01" or " 1" matches nothing. BackColor is set without Invoke, so the caller must be
        ' on the thread that owns the shapes.
        Dim MyColor As Color
        ' Any Pos other than "0" to "5" leaves MyColor at its default, Color.Empty, which is then
        ' still assigned to the chosen shape.
        Select Case Pos
            Case "0"
                MyColor = Color.Red
            Case "1"
                MyColor = Color.Blue
            Case "2"
                MyColor = Color.Green
            Case "3"
                MyColor = Color.Yellow
            Case "4"
                MyColor = Color.Brown
            Case "5"
                MyColor = Color.Gray
        End Select

        ' An Origin other than "Run" or "Sub", or a Where outside "1" to "8", leaves every shape
        ' unchanged.
        If Origin = "Run" Then
            Select Case Where
                Case "1"
                    GlobaleVariabeln.rectshape1.BackColor = MyColor
                Case "2"
                    GlobaleVariabeln.rectshape2.BackColor = MyColor
                Case "3"
                    GlobaleVariabeln.rectshape3.BackColor = MyColor
                Case "4"
                    GlobaleVariabeln.rectshape4.BackColor = MyColor
                Case "5"
                    GlobaleVariabeln.rectshape5.BackColor = MyColor
                Case "6"
                    GlobaleVariabeln.rectshape6.BackColor = MyColor
                Case "7"
                    GlobaleVariabeln.rectshape7.BackColor = MyColor
                Case "8"
                    GlobaleVariabeln.rectshape8.BackColor = MyColor
            End Select
        End If

        If Origin = "Sub" Then
            Select Case Where
                Case "1"
                    GlobaleVariabeln.rectshapesub1.BackColor = MyColor
                Case "2"
                    GlobaleVariabeln.rectshapesub2.BackColor = MyColor
                Case "3"
                    GlobaleVariabeln.rectshapesub3.BackColor = MyColor
                Case "4"
                    GlobaleVariabeln.rectshapesub4.BackColor = MyColor
                Case "5"
                    GlobaleVariabeln.rectshapesub5.BackColor = MyColor
                Case "6"
                    GlobaleVariabeln.rectshapesub6.BackColor = MyColor
                Case "7"
                    GlobaleVariabeln.rectshapesub7.BackColor = MyColor
                Case "8"
                    GlobaleVariabeln.rectshapesub8.BackColor = MyColor
            End Select
        End If
    End Sub
End Module
