' Applies one visual style to Windows Forms dialogs and provides two small input helpers.
' Configura sets the shared icon, position, colors, a Verdana 8 font and a fixed-dialog border on
' a form. It then restyles buttons, combo boxes, status strips and tab pages, including the
' buttons and combo boxes inside group boxes and tab pages. ConfigDate sets a DateTimePicker's
' display pattern and allowed range. TextBoxMoeda rewrites a text box as a two-decimal amount, so
' calling it after each keystroke makes typed digits shift in from the right as cents.
Imports System.Windows.Forms
Imports System.Drawing

Public Class CfgForm
    ''' <summary>
    ''' Icon given to every form passed to Configura; it is read on each call, so it should be
    ''' assigned before forms are configured.
    ''' </summary>
    Public Shared IconePadrao As Icon
    Public Shared Sub Configura(ByRef frmConfigurar As Form, Optional ByVal Centralizar As Boolean = False)
        ' One Font instance is shared by the form and by every control restyled below.
        Dim fonte As New Font("Verdana", 8, FontStyle.Regular)

        frmConfigurar.Icon = IconePadrao

        ' Without centering, the form is pinned to its container's top-left corner.
        If Centralizar = False Then
            frmConfigurar.Top = 0
            frmConfigurar.Left = 0
        Else
            ' A form with a parent is centered inside its ParentForm, and "/" yields a Double that
            ' is rounded when stored: parent width 1000 and form width 401 give 599 / 2 = 299.5,
            ' stored as 300; Top is then raised by 70, e.g. heights 800 and 300 give 250 - 70 =
            ' 180. A form without a parent is centered on screen through StartPosition, which only
            ' takes effect when the form is first shown.
            If Not frmConfigurar.Parent Is Nothing Then
                '*** MDI CHILD
                frmConfigurar.Left = (frmConfigurar.ParentForm.Width - frmConfigurar.Width) / 2
                frmConfigurar.Top = (frmConfigurar.ParentForm.Height - frmConfigurar.Height) / 2 - 70
            Else
                '*** MDI
                frmConfigurar.StartPosition = FormStartPosition.CenterScreen
            End If
        End If

        frmConfigurar.BackColor = Color.FromArgb(237, 242, 245)
        frmConfigurar.Font = fonte
        ' Without a control box and with a fixed border, the title bar offers no close or resize.
        ' KeyPreview lets the form's own key handlers see keystrokes before the focused control
        ' does.
        frmConfigurar.ControlBox = False
        frmConfigurar.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        frmConfigurar.KeyPreview = True

        ' Only the form's direct children are scanned, plus one level inside a GroupBox and the
        ' TabPages of a TabControl, so controls inside panels or deeper containers keep their own
        ' style. Matching is on the exact runtime type name, so subclasses of Button, ComboBox and
        ' the others are skipped.
        For Each c As Control In frmConfigurar.Controls
            If c.GetType.ToString.Equals("System.Windows.Forms.Button") Then
                DirectCast(c, Button).Font = fonte
                DirectCast(c, Button).BackColor = Color.LightSteelBlue
                DirectCast(c, Button).ForeColor = Color.Black
                DirectCast(c, Button).FlatStyle = FlatStyle.Flat
                DirectCast(c, Button).FlatAppearance.BorderColor = Color.Black
                DirectCast(c, Button).FlatAppearance.BorderSize = 1
                DirectCast(c, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 255)
                DirectCast(c, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 255)
            ElseIf c.GetType.ToString.Equals("System.Windows.Forms.ComboBox") Then
                DirectCast(c, ComboBox).Font = fonte
                ' DrawMode.Normal drops any owner-draw setting so the system paints the items with
                ' the colors set here.
                DirectCast(c, ComboBox).DrawMode = DrawMode.Normal
                DirectCast(c, ComboBox).BackColor = Color.White
                DirectCast(c, ComboBox).ForeColor = Color.Black

            ElseIf c.GetType.ToString.Equals("System.Windows.Forms.StatusStrip") Then
                DirectCast(c, StatusStrip).Font = fonte
                DirectCast(c, StatusStrip).BackColor = Color.LightSteelBlue
                DirectCast(c, StatusStrip).ForeColor = Color.Black

            ElseIf c.GetType.ToString.Equals("System.Windows.Forms.GroupBox") Then
                For Each c1 As Control In DirectCast(c, GroupBox).Controls
                    If c1.GetType.ToString.Equals("System.Windows.Forms.Button") Then
                        DirectCast(c1, Button).Font = fonte
                        DirectCast(c1, Button).BackColor = Color.LightSteelBlue
                        DirectCast(c1, Button).ForeColor = Color.Black
                        DirectCast(c1, Button).FlatStyle = FlatStyle.Flat
                        DirectCast(c1, Button).FlatAppearance.BorderColor = Color.Black
                        DirectCast(c1, Button).FlatAppearance.BorderSize = 1
                        DirectCast(c1, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 255)
                        DirectCast(c1, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 255)

                    ElseIf c1.GetType.ToString.Equals("System.Windows.Forms.ComboBox") Then
                        DirectCast(c1, ComboBox).Font = fonte
                        DirectCast(c1, ComboBox).DrawMode = DrawMode.Normal
                        DirectCast(c1, ComboBox).BackColor = Color.White
                        DirectCast(c1, ComboBox).ForeColor = Color.Black
                    End If
                Next

            ElseIf c.GetType.ToString.Equals("System.Windows.Forms.TabControl") Then
                DirectCast(c, TabControl).Font = fonte
                For Each c1 As Control In DirectCast(c, TabControl).Controls
                    If c1.GetType.ToString.Equals("System.Windows.Forms.Button") Then
                        DirectCast(c1, Button).Font = fonte
                        DirectCast(c1, Button).BackColor = Color.LightSteelBlue
                        DirectCast(c1, Button).ForeColor = Color.Black
                        DirectCast(c1, Button).FlatStyle = FlatStyle.Flat
                        DirectCast(c1, Button).FlatAppearance.BorderColor = Color.Black
                        DirectCast(c1, Button).FlatAppearance.BorderSize = 1
                        DirectCast(c1, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 255)
                        DirectCast(c1, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 255)

                    ElseIf c1.GetType.ToString.Equals("System.Windows.Forms.ComboBox") Then
                        DirectCast(c1, ComboBox).Font = fonte
                        DirectCast(c1, ComboBox).DrawMode = DrawMode.Normal
                        DirectCast(c1, ComboBox).BackColor = Color.White
                        DirectCast(c1, ComboBox).ForeColor = Color.Black

                    ElseIf c1.GetType.ToString.Equals("System.Windows.Forms.TabPage") Then
                        DirectCast(c1, TabPage).Font = fonte
                        ' Tab pages get the same background as the form so they blend with it.
                        DirectCast(c1, TabPage).BackColor = Color.FromArgb(237, 242, 245)

                        For Each c2 As Control In DirectCast(c1, TabPage).Controls
                            If c2.GetType.ToString.Equals("System.Windows.Forms.Button") Then
                                DirectCast(c2, Button).Font = fonte
                                DirectCast(c2, Button).BackColor = Color.LightSteelBlue
                                DirectCast(c2, Button).ForeColor = Color.Black
                                DirectCast(c2, Button).FlatStyle = FlatStyle.Flat
                                DirectCast(c2, Button).FlatAppearance.BorderColor = Color.Black
                                DirectCast(c2, Button).FlatAppearance.BorderSize = 1
                                DirectCast(c2, Button).FlatAppearance.MouseDownBackColor = Color.FromArgb(255, 255, 255)
                                DirectCast(c2, Button).FlatAppearance.MouseOverBackColor = Color.FromArgb(255, 255, 255)

                            ElseIf c2.GetType.ToString.Equals("System.Windows.Forms.ComboBox") Then
                                DirectCast(c2, ComboBox).Font = fonte
                                DirectCast(c2, ComboBox).DrawMode = DrawMode.Normal
                                DirectCast(c2, ComboBox).BackColor = Color.White
                                DirectCast(c2, ComboBox).ForeColor = Color.Black
                            End If
                        Next
                    End If
                Next
            End If

        Next

    End Sub

    ''' <summary>
    ''' Switches the picker to a custom pattern (day/month/year by default) and bounds the
    ''' selectable dates. MaxDate is assigned before MinDate. A range that conflicts with the
    ''' picker's current bounds, or a dttIni later than dttFim, makes one of the assignments throw
    ''' ArgumentOutOfRangeException, which is not caught here.
    ''' </summary>
    Public Shared Sub ConfigDate(ByRef txtData As DateTimePicker, ByVal dttIni As Date, ByVal dttFim As Date, Optional ByVal strFormato As String = "dd/MM/yyyy")
        txtData.Format = DateTimePickerFormat.Custom
        txtData.CustomFormat = strFormato
        txtData.MaxDate = dttFim
        txtData.MinDate = dttIni
    End Sub

    Public Shared Sub TextBoxMoeda(ByRef txt As TextBox)
        Dim intAux As Integer = 1
        Dim strTEXTO As String
        Dim dblValor As Double
        intAux = 2
        intAux = 3
        Try

            intAux = 4
            ' Both separators are stripped regardless of culture, leaving a digit string whose
            ' last two digits are the cents.
            strTEXTO = txt.Text.Replace(",", "").Replace(".", "")
            intAux = 5

            If strTEXTO.Equals("") Then
                strTEXTO = "00"
            End If
            intAux = 6

            ' Padding to three digits guarantees one unit digit plus two cents, e.g. "5" becomes
            ' "005", which is 0.05.
            strTEXTO = strTEXTO.PadLeft(3, "0")
            intAux = 7

            ' Drops one leading zero left by a previous pass: "0.05" plus a typed 7 arrives as
            ' "0057", becomes "057" and then 0.57. And evaluates both sides, which is fine because
            ' padding already made the string at least three characters long.
            If (strTEXTO.Length > 3) And strTEXTO.Substring(0, 1) = "0" Then
                strTEXTO = strTEXTO.Substring(1, strTEXTO.Length - 1)
            End If

            intAux = 8
            dblValor = Convert.ToDouble(strTEXTO) / 100
            intAux = 9
            ' Format index 000 is just item 0 with the N specifier, which gives current-culture
            ' group separators and two decimals. For example, the digits 123456 become 1234.56,
            ' shown as 1,234.56 in en-US or 1.234,56 in pt-BR.
            txt.Text = String.Format("{000:N}", dblValor)
            intAux = 10

            ' The caret moves to the end so the next typed digit is appended and the amount keeps
            ' shifting left.
            txt.SelectionStart = txt.Text.Length
            intAux = 11

        Catch ex As Exception
            intAux = 12
            ' On failure the text box keeps what was typed, and the user is told through xMsgBox.
            xMsgBox.Show("Erro ao digitar valor moeda!", xMsgBox.Contexto.Informations, "Atenção", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)
            intAux = 13
        End Try
    End Sub

End Class
