/*
 * Adds input filtering, live masking and leave-time checks to a WinForms TextBox for Brazilian
 * document numbers, dates, phones, codes and fixed-decimal amounts, with the kind chosen by the
 * TipoValidacao string. Each keystroke passes through three handlers in order. KeyDown notes a
 * Delete press, KeyPress caps the length and filters the character through SomenteNumeros or
 * SomenteLetras, and TextChanged hands the new text to a ValidaMask routine that rewrites Text and
 * the caret. The private flags and the saved caret position carry what KeyPress learned into the
 * mask routine for the same keystroke. When the field is left, OnValidating runs a check-digit or
 * length validator and may reformat the text, clear it, or send focus back.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

using static Microsoft.VisualBasic.Interaction;
using static Microsoft.VisualBasic.Conversion;
using static Microsoft.VisualBasic.Strings;

namespace LanviVio.TalreNix
{
    /// <summary>
    /// The string in m_TipoValidacao selects all per-type behaviour through exact string
    /// comparisons. A value that matches no case leaves only the focus colours and the OnPaint
    /// override active.
    /// </summary>
    public class TextBoxTalreNix : TextBox
    {
        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        private bool _Invalido;

        /// <summary>
        /// Holds the caret position saved in KeyPress, which the numeric mask routines also update.
        /// Replacing Text moves the caret, so the routines use this saved value to put the caret
        /// back at the matching place in the reformatted value.
        /// </summary>
        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        private int _IntSelecao;

        /// <summary>
        /// Set in KeyPress when a backspace is about to delete a group '.' just left of the caret.
        /// The numeric mask routine reads it and clears it during the TextChanged that the same
        /// backspace raises.
        /// </summary>
        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        private bool _BooEhPonto;

        /// <summary>
        /// Same role as BooEhPonto, but for a backspace that is about to delete the decimal ','.
        /// </summary>
        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        private bool _BooEhVirgula;

        /// <summary>
        /// True when the key just filtered in a numeric mode was a typed '0'. The mask routines use
        /// it to keep a trailing zero the user entered when otherwise they would cut a third
        /// decimal digit.
        /// </summary>
        [System.Diagnostics.DebuggerBrowsable(System.Diagnostics.DebuggerBrowsableState.Never)]
        private bool _BooDigitouZero;

        /// <summary>
        /// Wires the keystroke handlers and sets the defaults. The starting type "Default" matches
        /// no case in KeyPress, TextChanged or OnValidating, so a new box accepts any text until
        /// TipoValidacao is changed.
        /// </summary>
        public TextBoxTalreNix()
        {
            // For one keystroke WinForms raises KeyDown, then KeyPress, then TextChanged once the
            // character is in the text. The flags written by the first two handlers are only valid
            // because of this order.
            KeyDown += TxtTalreNix_KeyDown;
            KeyPress += TxtTalreNix_KeyPress;
            TextChanged += TxtTalreNix_TextChanged;

            _Invalido = false;
            _IntSelecao = 0;
            _BooEhPonto = false;
            _BooEhVirgula = false;
            _BooDigitouZero = false;
            // Applied by OnGotFocus and OnLostFocus, and also at once by the property setters when
            // the focus state matches.
            _gotFocusColor = Color.LightYellow;
            _lostFocusColor = Color.White;
            // Per-keystroke flags read by every mask routine. _backspace is rewritten in each
            // SomenteNumeros call, and _Delete is rewritten in each KeyDown.
            _backspace = false;
            _Delete = false;
            m_TipoValidacao = "Default";
        }

        public bool Invalido
        {
            get
            {
                return _Invalido;
            }
            set
            {
                _Invalido = value;
            }
        }
        #region " TIPO DE VALIDAÇÃO "

        /// <summary>
        /// Supplies the designer drop-down for TipoValidacao. The strings must match the case
        /// labels in OnValidating, KeyPress and TextChanged exactly, since those comparisons are
        /// ordinal.
        /// </summary>
        public class Tipo : StringConverter
        {
            /// <summary>
            /// Returning true makes the property grid offer the list from GetStandardValues as a
            /// drop-down for TipoValidacao.
            /// </summary>
            public override bool GetStandardValuesSupported(ITypeDescriptorContext context)
            {
                return true;
            }

            public override StandardValuesCollection GetStandardValues(ITypeDescriptorContext context)
            {

                // Not every entry drives all three stages. PIS and E-Mail have no TextChanged
                // mask. Moeda, Decimal3, Decimal4, Decimal6, Numeros, Letras and MascaraCondominio
                // have no case in OnValidating. E-Mail is not filtered in KeyPress, and "Default"
                // has no case anywhere.
                return new StandardValuesCollection(new string[] {"Default", "CPF", "CNPJ",
                                                                  "CEI", "PIS", "Data",
                                                                  "E-Mail", "Telefone","Celular","CEP",
                                                                  "Moeda", "Numeros", "Letras","Decimal3", "Decimal4", "Decimal6",
                                                                   "Municipio", "CNAE", "NatJuridica", "Ncm", "CFOPE", "CFOPS", "CFOP", "MascaraCondominio", "ControleDRM", "CBO" });
            }
        }

        private int IntSelecao
        {
            get
            {
                return _IntSelecao;
            }
            set
            {
                _IntSelecao = value;
            }
        }

        private bool BooEhPonto
        {
            get
            {
                return _BooEhPonto;
            }
            set
            {
                _BooEhPonto = value;
            }
        }

        private bool BooEhVirgula
        {
            get
            {
                return _BooEhVirgula;
            }
            set
            {
                _BooEhVirgula = value;
            }
        }

        private bool BooDigitouZero
        {
            get
            {
                return _BooDigitouZero;
            }
            set
            {
                _BooDigitouZero = value;
            }
        }

        #endregion " TIPO DE VALIDAÇÃO "

        #region " EVENTOS DE FOCO "
        /// <summary>
        /// Backing store for GotFocusColor. The constructor sets it to LightYellow.
        /// </summary>
        private Color _gotFocusColor;
        /// <summary>
        /// Changing this colour repaints at once only while the box has focus. Otherwise it takes
        /// effect on the next OnGotFocus.
        /// </summary>
        [Category("Validação do Texto TalreNix"), Description("Determina a cor do objeto recebe o foco.")]
        public Color GotFocusColor
        {
            get
            {
                return _gotFocusColor;
            }
            set
            {

                // Assigning the current colour again returns without touching BackColor or
                // BorderStyle.
                if (!value.Equals(_gotFocusColor))
                {
                    _gotFocusColor = value;
                    if (Focused)
                    {
                        BackColor = _gotFocusColor;
                    }
                    // The border is set to FixedSingle on any real change of this colour, whether
                    // or not the box has focus.
                    BorderStyle = BorderStyle.FixedSingle;
                }
            }
        }

        /// <summary>
        /// Backing store for LostFocusColor. The constructor sets it to White.
        /// </summary>
        private Color _lostFocusColor;

        [Category("Validação do Texto TalreNix"), Description("Determina a cor do objeto perde o foco.")]
        public Color LostFocusColor
        {
            get
            {
                return _lostFocusColor;
            }
            set
            {
                if (!value.Equals(_lostFocusColor))
                {
                    _lostFocusColor = value;
                    // While the box has focus, the new colour is only stored, and OnLostFocus
                    // applies it when focus leaves.
                    if (!Focused)
                    {
                        BackColor = _lostFocusColor;
                        BorderStyle = BorderStyle.FixedSingle;
                    }
                }
            }
        }

        /// <summary>
        /// The base call raises GotFocus to outside subscribers before the background and border
        /// change.
        /// </summary>
        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            BackColor = _gotFocusColor;
            BorderStyle = BorderStyle.FixedSingle;
        }

        protected override void OnLostFocus(EventArgs e)
        {
            base.OnLostFocus(e);
            // Only the colour is restored here. The FixedSingle border set on focus stays after
            // focus leaves.
            BackColor = _lostFocusColor;
        }

        /// <summary>
        /// Differs from BackColor only in casing and reads and writes the same value. The focus
        /// handlers overwrite it on the next focus change, so a colour set here lasts only until
        /// then.
        /// </summary>
        public Color Backcolor
        {
            get
            {
                return BackColor;
            }
            set
            {
                BackColor = value;
            }
        }

        /// <summary>
        /// Draws the text at the top-left before the base paint. The base OnPaint runs only when
        /// the control is user-painted.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {

            e.Graphics.DrawString(this.Text, Font, new SolidBrush(ForeColor), new Point(0, 0));
            // The base paint runs after the text is drawn, so anything it paints lands on top of
            // that text.
            base.OnPaint(e);
        }
        /// <summary>
        /// Compared with exact, case-sensitive string equality in KeyPress and in the switches of
        /// TextChanged and OnValidating, so "cpf" in lower case matches nothing.
        /// </summary>
        private string m_TipoValidacao;
        /// <summary>
        /// Free text behind a list of suggestions. A value outside the list disables every mask and
        /// check.
        /// </summary>
        [System.ComponentModel.TypeConverter(typeof(Tipo)), Category("Validação do Texto TalreNix"), Description("Determina se há validação.")]
        public string TipoValidacao
        {
            get
            {
                return m_TipoValidacao;
            }
            set
            {
                // Changing the type does not reformat the current text. The new filter and mask
                // apply from the next keystroke, and the new check applies on the next leave.
                m_TipoValidacao = value;
            }
        }

        /// <summary>
        /// Runs when the field is left. Empty text is never checked. On failure the handlers call
        /// Focus and SelectAll to return the user, and some clear the text or set it to "0".
        /// e.Cancel is never set, so the Validating event itself is not cancelled.
        /// </summary>
        protected override void OnValidating(CancelEventArgs e)
        {
            // Raises the Validating event to outside handlers first, so they see the text before
            // any reformatting below.
            base.OnValidating(e);
            if (Text.Length > 0)
            {
                // The ?? "" guard turns a null type into a value that matches no case, so a null
                // type behaves like an unknown one.
                switch (m_TipoValidacao ?? "")
                {
                    case "CPF":
                        {
                            // ValidarCpf strips dots and dashes itself, so the masked
                            // "000.000.000-00" that the typing mask produces is checked directly
                            // as 11 digits.
                            if (!ValidarCpf(Text))
                            {
                                // MsgBox blocks until the user dismisses it. Focus and SelectAll
                                // then return the user with the whole value selected, ready to be
                                // typed over.
                                MsgBox("CPF Inválido!!!", MsgBoxStyle.Critical, "Erro de Digitação");
                                Focus();
                                SelectAll();
                            }
                            else
                            {
                                // A valid CPF is rewritten in its masked form. FormataCPFCNPJ
                                // picks the layout from the digit count (11 or 14).
                                Text = FormataCPFCNPJ(Text);
                            }

                            break;
                        }
                    case "CNPJ":
                        {
                            // ValidarCnpj also strips '/' and '_', so the masked
                            // "00.000.000/0000-00" form is checked as its 14 digits.
                            if (!ValidarCnpj(Text))
                            {
                                MsgBox("CNPJ Inválido!!!", MsgBoxStyle.Critical, "Erro de Digitação");
                                Focus();
                                SelectAll();
                            }
                            else
                            {
                                // FormataCPFCNPJ keeps only the digits and applies the 14-digit
                                // layout, so a valid CNPJ is shown masked even if it was entered
                                // some other way.
                                Text = FormataCPFCNPJ(Text);
                            }

                            break;
                        }
                    case "CEI":
                        {
                            // ValidarCei needs 12 digits. The typing mask gives "dd." followed by
                            // the remaining digits, and the KeyPress cap of 13 characters holds
                            // exactly those 12 digits plus the dot.
                            if (!ValidarCei(Text))
                            {
                                MsgBox("CEI Inválido!!!", MsgBoxStyle.Critical, "Erro de Digitação");
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "PIS":
                        {

                            // A failed PIS shows no message, because ValidarPis shows none. The
                            // user is only sent back to the field.
                            if (ValidarPis(Text))
                            {
                                // A valid PIS is reformatted through a number built from its
                                // digits. The zero placeholders keep leading zeros, and the
                                // pattern lays out eleven digit positions.
                                double numeroPis = Conversions.ToDouble(LimpaIdentificador(Text));
                                // For example, the digits 12345678901 print as "123.4567.890-1". A
                                // value that starts with zero, such as 01234567890, becomes the
                                // number 1234567890, and the zero placeholder puts the zero back
                                // as "012.3456.789-0".
                                Text = Strings.Format(numeroPis, @"000\.0000\.000\-0");
                            }
                            else
                            {
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "Data":
                        {
                            // IsData only asks whether Conversions.ToDate can parse the text, so
                            // any date the current culture accepts passes, not only the
                            // "dd/MM/yyyy" that the mask builds.
                            if (!IsData(this.Text))
                            {
                                MsgBox("Data Inválida!!!", MsgBoxStyle.Critical, "Erro de Digitação");
                                // The text is cleared before focus returns, so the user comes back
                                // to an empty field rather than to the rejected date.
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "E-Mail":
                        {
                            // IsEmail shows no message, so a rejected address just disappears and
                            // the field gets focus again.
                            if (!IsEmail(Text))
                            {
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "Telefone":
                        {
                            // ValidaTelefone shows its own message before returning false, so this
                            // branch only sends focus back.
                            if (!ValidaTelefone(Text))
                            {
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "Celular":
                        {
                            if (!ValidaCelular(Text))
                            {
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "CEP":
                        {
                            // ValidaCep shows its own message and accepts only a text of exactly
                            // 10 characters, the length of the masked "dd.ddd-ddd".
                            if (!ValidaCep(Text))
                            {
                                Focus();
                                SelectAll();
                            }
                            else
                            {
                                // FormataCEP rebuilds "dd.ddd-ddd" from the digits, so a value
                                // already in that form is written back unchanged. For example,
                                // "12.345-678" stays "12.345-678".
                                Text = FormataCEP(Text);
                            }

                            break;
                        }
                    case "Municipio":
                        {
                            // The user is returned when ValidaMunicipio returns false, which
                            // happens for a code of the wrong length.
                            if (!ValidaMunicipio(Text))
                            {
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "CNAE":
                        {

                            // Same pattern as Municipio. The field is cleared when ValidaCNAE
                            // returns false.
                            if (!ValidaCNAE(Text))
                            {
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "NatJuridica":
                        {
                            if (!ValidaNatJuridica(Text))
                            {
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "Ncm":
                        {
                            // ValidaNcm removes only dots, so the masked "dddd.dd.dd" is counted
                            // as its 8 digits.
                            if (!ValidaNcm(Text))
                            {
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "CFOPS":
                        {
                            if (!ValidaCfopS(Text))
                            {
                                // The CFOP fields reset to "0" rather than empty on failure. The
                                // CFOP validators treat "0" as blank.
                                Text = "0";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "CFOPE":
                        {
                            if (!ValidaCfopE(Text))
                            {
                                Text = "0";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "CFOP":
                        {
                            if (!ValidaCfop(Text))
                            {
                                // ValidaMaskCFOP writes back only a non-empty result, so the "0"
                                // set here stays in the field after the TextChanged it raises.
                                Text = "0";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "ControleDRM":
                        {
                            // ValidaControleDRM removes only dots, while the ControleDRM mask
                            // inserts '-' after two digits. A full entry of six digits plus that
                            // dash is therefore 7 characters and passes.
                            if (!ValidaControleDRM(Text))
                            {
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                    case "CBO":
                        {
                            // ValidaCBO removes dots and dashes, so the masked "dddd.dd" counts as
                            // 6 digits.
                            if (!ValidaCBO(Text))
                            {
                                Text = "";
                                Focus();
                                SelectAll();
                            }

                            break;
                        }
                }
            }
        }

        #endregion " EVENTOS DE FOCO "

        #region " FORMATA TEXTO "

        /// <summary>
        /// Strips non-digits, then cuts to eight digits or left-pads with zeros, and inserts
        /// separators. For example, "1234567" becomes "01234567" and then "01.234-567".
        /// </summary>
        public static string FormataCEP(string strTexto)
        {
            // Only digits are kept, so "12.345-678" and "12345678" give the same result.
            strTexto = LimpaIdentificador(strTexto);
            if (strTexto.Length > 8)
            {
                // When there are more than eight digits, the first eight are kept and the rest are
                // dropped.
                strTexto = strTexto.Substring(0, 8);
            }
            else
            {
                strTexto = strTexto.PadLeft(8, '0');
            }

            string mascaraCEP = strTexto.Insert(2, ".");
            // Index 6 already counts the dot inserted at index 2.
            mascaraCEP = mascaraCEP.Insert(6, "-");
            return mascaraCEP;
        }

        /// <summary>
        /// 14 digits gets the CNPJ layout and 11 digits the CPF layout. Any other count returns an
        /// empty string, so the caller's text is blanked.
        /// </summary>
        public static string FormataCPFCNPJ(string strTexto)
        {
            // Separators are dropped first, so already-masked input goes through the same layout
            // again and comes out the same.
            strTexto = LimpaIdentificador(strTexto);
            string MascaraCPFCNPJ;

            if (strTexto.Length == 14)
            {
                // Mid is 1-based. For example, "11222333000181" becomes "11.222.333/0001-81".
                MascaraCPFCNPJ = Mid(strTexto, 1, 2) + "." + Mid(strTexto, 3, 3) + "." + Mid(strTexto, 6, 3) + "/" + Mid(strTexto, 9, 4) + "-" + Mid(strTexto, 13, 2);
            }
            else if (strTexto.Length == 11)
            {

                // For example, "12345678909" becomes "123.456.789-09".
                MascaraCPFCNPJ = Mid(strTexto, 1, 3) + "." + Mid(strTexto, 4, 3) + "." + Mid(strTexto, 7, 3) + "-" + Mid(strTexto, 10, 2);
            }
            else
            {
                MascaraCPFCNPJ = "";
            }

            return MascaraCPFCNPJ;
        }

        /// <summary>
        /// Keeps only characters that IsNumeric accepts one at a time, which is digits here. Any
        /// exception returns an empty string rather than propagating.
        /// </summary>
        public static string LimpaIdentificador(string strNumero)
        {
            try
            {
                int intLen;
                int intPos;
                string strTexto;

                strTexto = "";
                // Strings.Len returns 0 for null, so a null input skips the loop and returns an
                // empty string.
                intLen = Len(strNumero);
                intPos = 1;
                while (intPos <= intLen)
                {
                    if (Information.IsNumeric(Mid(strNumero, intPos, 1)))
                    {
                        strTexto = strTexto + Mid(strNumero, intPos, 1);
                    }

                    intPos = intPos + 1;
                }

                return strTexto;
            }
            catch (Exception)
            {
                return "";

            }
        }

        #endregion " FORMATA TEXTO "
        #region " VALIDA CNPJ "

        /// <summary>
        /// Check-digit test for a 14-digit CNPJ. Dots, dashes, slashes and underscores are stripped
        /// first. The weights 5..2,9..2 cover the first 12 digits. The first computed digit is
        /// appended and weighted 6..2,9..2 for the second.
        /// </summary>
        private static bool ValidarCnpj(string cnpj)
        {

            int[] multiplicador1 = new[] { 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };
            int[] multiplicador2 = new[] { 6, 5, 4, 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };
            int soma;
            int resto;
            string digito;
            string tempCnpj;
            // Trim removes only outer spaces. A space inside the value stays and fails the digit
            // test below.
            cnpj = cnpj.Trim();
            cnpj = cnpj.Replace(".", "").Replace("-", "").Replace("/", "").Replace("_", "");
            // Any length other than 14 after stripping fails before any arithmetic is done.
            if (cnpj.Length != 14)
                return false;
            // This ordinal test lets through only the ASCII characters '0' to '9', so each
            // int.Parse below receives one ASCII digit.
            if (cnpj.Any(c => c < '0' || c > '9'))
                return false;

            tempCnpj = cnpj.Substring(0, 12);
            soma = 0;

            // Worked example for "11222333000181": the first sum is 102, 102 % 11 is 3, so the
            // first digit is 8. With 8 appended, the second sum is 120, 120 % 11 is 10, so the
            // second digit is 1. That gives "81", which matches the ending.
            for (int i = 0; i <= 11; i++)
                soma = soma + (int.Parse(tempCnpj[i].ToString()) * multiplicador1[i]);

            // Remainder 0 or 1 gives digit 0, otherwise 11 minus the remainder. For example, a sum
            // of 101 gives 101 % 11 = 2, so the digit is 9.
            resto = soma % 11;
            if (resto < 2)
            {
                resto = 0;
            }
            else
            {
                resto = 11 - resto;
            }

            digito = resto.ToString();
            // The first check digit takes part in the second sum, so the two passes must run in
            // this order.
            tempCnpj = tempCnpj + digito;
            soma = 0;
            for (int i = 0; i <= 12; i++)
                soma = soma + (int.Parse(tempCnpj[i].ToString()) * multiplicador2[i]);

            resto = soma % 11;
            if (resto < 2)
            {
                resto = 0;
            }
            else
            {
                resto = 11 - resto;
            }

            // Each resto is between 0 and 9 by this point, so digito is always exactly two
            // characters.
            digito = digito + resto;



            // Compares both computed digits against the last two characters.
            return cnpj.EndsWith(digito);
        }


        #endregion " VALIDA CNPJ "

        #region " VALIDA CPF "

        /// <summary>
        /// Check-digit test for an 11-digit CPF with weights 10..2 and then 11..2, using the same
        /// remainder rule as CNPJ. For example, a sum of 100 gives remainder 1, so the digit is 0.
        /// </summary>
        private static bool ValidarCpf(string cpf)
        {
            // The two weight arrays have 9 and 10 entries, one for each digit summed in each pass.
            int[] multiplicador1 = new[] { 10, 9, 8, 7, 6, 5, 4, 3, 2 };
            int[] multiplicador2 = new[] { 11, 10, 9, 8, 7, 6, 5, 4, 3, 2 };
            int soma;
            int resto;
            cpf = cpf.Trim();
            // Only dots and dashes are stripped. Other separators make the length check fail.
            cpf = cpf.Replace(".", "").Replace("-", "");
            if (cpf.Length != 11)
                return false;
            if (cpf.Any(c => c < '0' || c > '9'))
                return false;

            string tempCpf = cpf.Substring(0, 9);
            soma = 0;

            // Worked example for "12345678909": the first sum is 210, and remainder 1 gives 0.
            // With 0 appended, the second sum is 255, and remainder 2 gives 11 - 2 = 9. That
            // yields "09", which matches.
            for (int i = 0; i <= 8; i++)
                soma = soma + (int.Parse(tempCpf[i].ToString()) * multiplicador1[i]);

            resto = soma % 11;
            if (resto < 2)
            {
                resto = 0;
            }
            else
            {
                resto = 11 - resto;
            }

            string digito = resto.ToString();
            tempCpf = tempCpf + digito;
            soma = 0;
            for (int i = 0; i <= 9; i++)
                soma = soma + (int.Parse(tempCpf[i].ToString()) * multiplicador2[i]);

            resto = soma % 11;
            if (resto < 2)
            {
                resto = 0;
            }
            else
            {
                resto = 11 - resto;
            }

            // digito has two characters, so EndsWith compares it with the last two positions of
            // the 11-digit value.
            digito = digito + resto;

            return cpf.EndsWith(digito);
        }
        #endregion " VALIDA CPF "

        #region " VALIDA CEI "

        /// <summary>
        /// Expects 12 digits once dots and dashes are removed. The first 11 are weighted by
        /// the digit string in peso. The last digit (index 11) is compared with 10 minus the final
        /// units value, where 10 counts as 0.
        /// </summary>
        private static bool ValidarCei(string cei)
        {
            
            // Null or empty input returns false before Trim is called.
            if (string.IsNullOrEmpty(cei)) return false;
            
            cei = cei.Trim();
            cei = cei.Replace(".", "").Replace("-", "");
            // Twelve digits are required: eleven weighted digits plus one check digit.
            if (cei.Length != 12)
                return false;
            if (cei.Any(c => c < '0' || c > '9'))
                return false;

            // Each character of peso is the weight for the digit at the same position, so peso
            // must stay 11 characters long to match the loop.
            string peso = "74185216374";
            int soma = 0;

            for (int i = 1; i <= 11; i++)
            {
                // Substring(i - 1, 1) turns the 1-based loop counter into a 0-based index.
                int multiplicador = System.Convert.ToInt32(peso.Substring(i - 1, 1));
                int numero = System.Convert.ToInt32(cei.Substring(i - 1, 1));
                soma = soma + (multiplicador * numero);
            }

            // Integer division and remainder split the sum into its tens and units.
            int dezenas = soma / 10;
            int unidades = soma % 10;
            soma = dezenas + unidades;
            unidades = soma % 10;

            int ultimoDigito = System.Convert.ToInt32(cei.Substring(11, 1));
            // The % 10 turns a units value of 0 into check digit 0 instead of 10.
            int digito = (10 - unidades) % 10;

            return ultimoDigito == digito;
        }
        #endregion " VALIDA CEI "

        #region " VALIDA PIS "

        /// <summary>
        /// Either the raw text or the text without separators must be exactly 11 characters.
        /// Weights 3,2,9..2 cover the first 10 digits. Remainder 0 or 1 gives 0,
        /// otherwise 11 minus the remainder.
        /// </summary>
        private static bool ValidarPis(string pis)
            {
                int[] pesos = new[] { 3, 2, 9, 8, 7, 6, 5, 4, 3, 2 };
                if (pis.Trim().Length != 11 && pis.Trim().Replace("-", "").Replace(".", "").Length != 11)
                    return false;
                pis = pis.Trim();
                // A raw 11-character input with separators passes the test above yet may strip to
                // fewer digits. For example, "123.456.789" strips to 9 digits and is padded to
                // "00123456789".
                pis = pis.Replace("-", "").Replace(".", "").PadLeft(11, '0');
                if (pis.Any(c => c < '0' || c > '9'))
                    return false;
                int soma = 0;
                // Worked example for "12345678900": the weighted sum is 231, 231 % 11 is 0, so the
                // check digit is 0 and the last character matches.
                for (int i = 0; i <= 9; i++)
                    soma = soma + (int.Parse(pis[i].ToString()) * pesos[i]);

                int resto = soma % 11;
                if (resto < 2)
                {
                    resto = 0;
                }
                else
                {
                    resto = 11 - resto;
                }

                // Only the last character is compared with the computed digit.
                return pis.EndsWith(resto.ToString());
            }
        #endregion " VALIDA PIS "

        #region " VALIDA EMAIL "

        /// <summary>
        /// Accepts text with exactly one '@', at least one '.', no character in the rejected
        /// ranges, a non-empty part on each side of '@', and a domain that neither starts nor ends
        /// with '.'.
        /// </summary>
        private static bool IsEmail(string Email)
        {
            bool IsEmailRet = false;
            int qtdArroba;
            bool BooCaractereInvalido;
            int I;
            string LetraEmail;
            // default is false, so the later test leaves IsEmailRet unchanged unless the inner
            // block marks the format invalid.
            bool booFormatoInvalido = default;
            // The non-short-circuit & evaluates every test. Empty text, or text without '@' or
            // without '.', skips the whole check and returns false.
            if (Email != "" & (InStr(1, Email, "@", CompareMethod.Binary) > 0 & InStr(1, Email, ".", CompareMethod.Binary) > 0))
            {
                qtdArroba = 0;
                BooCaractereInvalido = false;
                int tam = Len(Email);
                for (I = 1; I <= tam; I++)
                {
                    LetraEmail = Mid(Email, I, 1);
                    // The '@' signs are counted across the whole text, so zero or several '@' are
                    // rejected once the loop ends.
                    if (LetraEmail == "@")
                        qtdArroba = qtdArroba + 1;
                    // The ordinal ranges reject space through ',', ':' through '?', '[' through
                    // '^', '/', '`', and everything from '{' upward. The last range also rejects
                    // all non-ASCII letters.
                    if (string.CompareOrdinal(LetraEmail, " ") >= 0 & string.CompareOrdinal(LetraEmail, ",") <= 0)
                        BooCaractereInvalido = true;
                    if (LetraEmail == "/" | LetraEmail == "`" | string.CompareOrdinal(LetraEmail, "{") >= 0)
                        BooCaractereInvalido = true;
                    if (string.CompareOrdinal(LetraEmail, ":") >= 0 & string.CompareOrdinal(LetraEmail, "?") <= 0)
                        BooCaractereInvalido = true;
                    if (string.CompareOrdinal(LetraEmail, "[") >= 0 & string.CompareOrdinal(LetraEmail, "^") <= 0)
                        BooCaractereInvalido = true;
                }

                if (qtdArroba == 1 & !BooCaractereInvalido)
                {
                    booFormatoInvalido = false;
                    string[] PosEmail = Split(Email, "@");
                    string Conta = PosEmail[0]; 
                    string Servidor = PosEmail[1];
                    // Split on '@' gives exactly two parts here because qtdArroba is 1. An '@' at
                    // either end leaves one of the parts empty.
                    if (Conta == "" | Servidor == "")
                        booFormatoInvalido = true;
                    if (Mid(Servidor, 1, 1) == ".")
                        booFormatoInvalido = true;
                    if (Mid(Servidor, Len(Servidor), 1) == ".")
                        booFormatoInvalido = true;
                    // Set true here, then overridden by booFormatoInvalido after the block.
                    IsEmailRet = true;
                }
            }

            if (booFormatoInvalido)
                IsEmailRet = false;
            return IsEmailRet;
        }
        #endregion " VALIDA EMAIL "

        #region " VALIDA CELULAR "

        /// <summary>
        /// Counts digits after removing brackets, dashes and spaces. Empty passes, exactly 11
        /// digits (area code plus nine) passes, anything else shows a message and fails.
        /// </summary>
        private static bool ValidaCelular(string Celular)
        {
            Celular = Celular.Trim();
            // Removing brackets, dashes and spaces turns the masked "(11) 99999-9999" into its 11
            // digits.
            Celular = Celular.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "");
            // An empty value passes, so the field may be left blank.
            if (Celular.Length != 0 && Celular.Length != 11)
            {
                MsgBox("Número de \"Celular\" incorreto!\r\nDigite o DDD + o Número.\r\nEx: (11) 99999-9999 (somente os números)!", MsgBoxStyle.Critical, "Erro Nº Telefone!");
                return false;
            }

            return true;
        }
        #endregion " VALIDA CELULAR  "

        #region " VALIDA TELEFONE "

        /// <summary>
        /// Same rule as ValidaCelular with 10 digits (area code plus eight).
        /// </summary>
        private static bool ValidaTelefone(string Telefone)
        {
            Telefone = Telefone.Trim();
            // The masked "(11) 4324-4444" reduces to its 10 digits here.
            Telefone = Telefone.Replace("(", "").Replace(")", "").Replace("-", "").Replace(" ", "");
            if (Telefone.Length != 0 && Telefone.Length != 10)
            {
                MsgBox("Número de \"Telefone\" incorreto!\r\nDigite o DDD + o Número.\r\nEx: (11) 4324-4444 (somente os 10 dígitos)!", MsgBoxStyle.Critical, "Erro Nº Telefone!");
                return false;
            }

            return true;
        }

        #endregion " VALIDA TELEFONE "

        #region " VALIDA DATA "

        /// <summary>
        /// Conversions.ToDate throws on text it cannot parse as a date in the current culture. The
        /// catch turns that into false, so only parsable text returns true.
        /// </summary>
        private static bool IsData(string DataPar)
        {
            try
            {
                // IsDate on a value that has already been converted to a date reports true, so any
                // text ToDate accepts returns true.
                if (Information.IsDate(Conversions.ToDate(DataPar)))
                {
                    return true;
                }

                return false;
            }
            catch (Exception)
            {
                return false;
            }
        }
        #endregion " VALIDA DATA "

        #region " SOMENTE NUMEROS "

        private bool _backspace;
        private bool _Delete;
        /// <summary>
        /// Filters one key code. The result is 0 to reject the key, otherwise the code to accept.
        /// Digits pass. Backspace (8), Enter (13) and space (32) are forced through. Backspace also
        /// sets _backspace, which every mask routine reads to skip reformatting while the user
        /// deletes.
        /// </summary>
        public short SomenteNumeros(short Keyascii)
        {
            // Cleared on every key, so _backspace is true only while the most recent filtered key
            // was a backspace.
            _backspace = false;
            short SomenteNumerosRet = default;
            // The key's character is looked up in the digit list. InStr returns 0 when it is
            // absent, which marks the key as rejected.
            if (Strings.InStr("1234567890", Conversions.ToString(Strings.Chr(Keyascii)), Microsoft.VisualBasic.CompareMethod.Binary) == 0)
            {
                SomenteNumerosRet = 0;
            }
            else
            {
                SomenteNumerosRet = Keyascii;
            }

            // The switch overrides the digit test for Backspace, Enter and space. A space is
            // therefore accepted in every numeric mode.
            switch (Keyascii)
            {
                case 8:
                    {
                        SomenteNumerosRet = Keyascii;
                        _backspace = true;
                        break;
                    }

                case 13:
                    {
                        SomenteNumerosRet = Keyascii;
                        break;
                    }
                case 32:
                    {
                        SomenteNumerosRet = Keyascii;
                        break;
                    }
                // In KeyPress, 46 is the '.' character. It is not in the digit list, so it still
                // returns 0 and is rejected, but it sets _Delete as a side effect.
                case 46:
                    {
                        _Delete = true;
                        break;
                    }
            }

            return SomenteNumerosRet;
        }
        #endregion " SOMENTE NUMEROS "

        #region " SOMENTE LETRAS "

        /// <summary>
        /// Upper-cases the key, then allows only the letters in the list plus backspace, Enter and
        /// space. Anything else returns 0 and is rejected.
        /// </summary>
        public int SomenteLetras(int KeyAscii)
        {
            // The case change only affects the value tested here. KeyPress uses the result only to
            // accept or reject the key and never rewrites e.KeyChar, so a lower-case letter is
            // typed as lower case.
            KeyAscii = Asc(UCase(Chr(KeyAscii)));
            int SomenteLetrasRet = default;
            // Only the letters shown in this list are accepted. An accented letter that is not in
            // the list returns 0 and is rejected.
            if (Strings.InStr("AÃÁBCÇDEÉÊFGHIÍJKLMNOPQRSTUÚVWXYZ", Conversions.ToString(Strings.Chr(KeyAscii)), Microsoft.VisualBasic.CompareMethod.Binary) == 0)
            {
                SomenteLetrasRet = 0;
            }
            else
            {
                SomenteLetrasRet = KeyAscii;
            }

            if (KeyAscii == 8)
                SomenteLetrasRet = KeyAscii;
            if (KeyAscii == 13)
                SomenteLetrasRet = KeyAscii;
            if (KeyAscii == 32)
                SomenteLetrasRet = KeyAscii;
            return SomenteLetrasRet;
        }
        #endregion " SOMENTE LETRAS "

        #region " VERIFICA CEP "

        /// <summary>
        /// Checks only the length of the masked text: "00.000-000" is 10 characters. The IsNothing
        /// branch cannot be reached after Cep.Length has been read.
        /// </summary>
        private static bool ValidaCep(string Cep)
        {
            bool ValidaCepRet = default;
            // Any length other than 10 fails, including an unmasked "12345678".
            if (Cep.Length != 10)
            {
                // This path returns false whichever button the user presses.
                MsgBox("Cep incorreto!", Microsoft.VisualBasic.MsgBoxStyle.YesNo | Microsoft.VisualBasic.MsgBoxStyle.Question, "Erro de Cep");
                ValidaCepRet = false;
            }
            else
            {
                if (Information.IsNothing(Cep))
                {
                    if (MsgBox("Endereço sem CEP. Deseja Continuar?", Microsoft.VisualBasic.MsgBoxStyle.YesNo | Microsoft.VisualBasic.MsgBoxStyle.Question, "...::: Erro no CEP :::...") == Microsoft.VisualBasic.MsgBoxResult.No)
                    {
                        ValidaCepRet = false;
                    }
                }
                else if (Cep.Length == 10)
                {
                    ValidaCepRet = true;
                }
            }

            return ValidaCepRet;
        }
        #endregion " VERIFICA CEP "

        #region " VERIFICA MUNICIPIO "

        /// <summary>
        /// Counts digits after removing dots and dashes. Empty returns true. A non-empty value
        /// whose length is not 7 shows a message and returns false.
        /// </summary>
        private static bool ValidaMunicipio(string Municipio)
        {
            Municipio = Municipio.Trim();
            // Removing '-' and '.' reduces the masked municipality code to its 7 digits.
            Municipio = Municipio.Replace(".", "").Replace("-", "");
            if (Municipio.Length != 0)
            {
                if (Municipio.Length != 7)
                {
                    MsgBox("Codigo Municipio Invalido!!", MsgBoxStyle.Critical, "Erro Código Município!");
                    return false;
                }
            }

            return true;
        }

        #endregion " VERIFICA MUNICIPIO "

        #region " VERIFICA CNAE "

        /// <summary>
        /// Same return pattern as ValidaMunicipio. The message appears when the digit count is not
        /// 7.
        /// </summary>
        private static bool ValidaCNAE(string Cnae)
        {
            Cnae = Cnae.Trim();
            // Removing '.', '-' and '/' turns the masked "d.ddd-d/dd" into 7 digits.
            Cnae = Cnae.Replace(".", "").Replace("-", "").Replace("/", "");
            if (Cnae.Length != 0)
            {
                if (Cnae.Length != 7)
                {
                    MsgBox("Codigo CNAE Invalido!!", MsgBoxStyle.Critical, "Erro Código CNAE!");
                    return false;
                }
            }

            return true;
        }

        #endregion " VERIFICA CNAE "

        #region " VERIFICA NATUREZA JURIDICA "

        /// <summary>
        /// Same return pattern. The message appears when the code is not 4 digits after removing
        /// the dash.
        /// </summary>
        private static bool ValidaNatJuridica(string Natureza)

        {
            Natureza = Natureza.Trim();
            // The masked "ddd-d" becomes 4 digits once the dash is removed.
            Natureza = Natureza.Replace("-", "");
            if (Natureza.Length != 0)
            {
                if (Natureza.Length != 4)
                {
                    MsgBox("Codigo Natureza Juridica  Invalida!!", MsgBoxStyle.Critical, "Erro Código Natureza Juridica!");
                    return false;
                }
            }

            return true;
        }

        #endregion " VERIFICA NATUREZA JURIDICA "

        #region " VERIFICA NATUREZA NCM "

        /// <summary>
        /// Empty passes. Otherwise exactly 8 characters are required after removing dots.
        /// </summary>
        private static bool ValidaNcm(string Ncm)

        {
            Ncm = Ncm.Trim();
            // The masked "dddd.dd.dd" becomes 8 digits once the dots are removed.
            Ncm = Ncm.Replace(".", "");
            if (Ncm.Length != 0 && Ncm.Length != 8)
            {
                MsgBox("NCM Inválido!!", MsgBoxStyle.Critical, "Erro NCM!");
                return false;
            }

            return true;
        }

        #endregion " VERIFICA NATUREZA NCM "                                                      

        #region " VERIFICA CFOP "
        /// <summary>
        /// A 4-digit outgoing CFOP must start with 5, 6 or 7. Empty or "0" counts as blank and
        /// passes.
        /// </summary>
        private static bool ValidaCfopS(string CFOP)

        {
            CFOP = CFOP.Trim();
            CFOP = CFOP.Replace(".", "");
            // "0" is the value OnValidating writes after a failure, so a reset field passes the
            // next check.
            if (CFOP.Length != 0 && CFOP != "0")
            {
                if (CFOP.Length != 4)
                {
                    MsgBox("CFOP Inválido!!", MsgBoxStyle.Critical, "Erro CFOP!");
                    return false;
                }

                // For example, "5102" starts with 5 and passes, while "1102" shows the message and
                // fails.
                string aux = CFOP.Substring(0, 1);
                if (!(aux == "5" | aux == "6"| aux =="7"))
                {
                    MsgBox("CFOP não é de saida!!", MsgBoxStyle.Critical, "Erro CFOP!");
                    return false;
                }

                return true;
            }
            else
            {
                return true;
            }
        }
        /// <summary>
        /// A 4-digit incoming CFOP must start with 1, 2 or 3. Empty or "0" passes.
        /// </summary>
        private static bool ValidaCfopE(string CFOP)

        {
            CFOP = CFOP.Trim();
            CFOP = CFOP.Replace(".", "");
            if (CFOP.Length != 0 && CFOP != "0")
            {
                if (CFOP.Length != 4)
                {
                    MsgBox("CFOP Inválido!!", MsgBoxStyle.Critical, "Erro CFOP!");
                    return false;
                }

                // For example, "1102" passes, while "5102" shows the message and fails.
                string aux = CFOP.Substring(0, 1);
                if (!(aux == "1" | aux == "2" |aux == "3"))
                {
                    MsgBox("CFOP não é de entrada!!", MsgBoxStyle.Critical, "Erro CFOP!");
                    return false;
                }

                return true;
            }
            else
            {
                return true;
            }
        }

        /// <summary>
        /// Only the length is checked. Empty or "0" passes.
        /// </summary>
        private static bool ValidaCfop(string CFOP)

        {
            CFOP = CFOP.Trim();
            CFOP = CFOP.Replace(".", "");
            // Any 4-character value passes whatever its first digit. For this type, the
            // first-digit rule runs only while typing, in ValidaMaskCFOP.
            if (CFOP.Length != 0 && CFOP != "0")
            {
                if (CFOP.Length != 4)
                {
                    MsgBox("CFOP Inválido!!", MsgBoxStyle.Critical, "Erro CFOP!");
                    return false;
                }
            }

            return true;
        }

        #endregion " VERIFICA CFOP "                                                    

        #region " VERIFICA CONTA CONDOMÍNIO "

        /// <summary>
        /// Empty passes. Otherwise exactly 6 characters are required after removing dots.
        /// </summary>
        private static bool ValidaMaskCondominio(string Condominio)

        {
            // This string overload shares its name with the TextBox mask routine. TextChanged
            // calls the TextBox one, and OnValidating has no MascaraCondominio case that would
            // call this one.
            Condominio = Condominio.Trim();
            Condominio = Condominio.Replace(".", "");
            if (Condominio.Length != 0)
            {
                if (Condominio.Length != 6)
                {
                    MsgBox("Código Conta Invalida!!", MsgBoxStyle.Critical, "Erro Conta Condomínio !");
                    return false;
                }
            }

            return true;
        }
        #endregion " VERIFICA CONTA CONDOMÍNIO "

        #region " VERIFICA CONTROLE DRM "

        /// <summary>
        /// Empty passes. Otherwise exactly 7 characters are required after removing dots.
        /// </summary>
        private static bool ValidaControleDRM(string Controle)

        {
            Controle = Controle.Trim();
            // Only dots are removed, so a '-' in the value stays and counts toward the 7
            // characters.
            Controle = Controle.Replace(".", "");
            if (Controle.Length != 0)
            {
                if (Controle.Length != 7)
                {
                    MsgBox("Código Controle Invalido!!", MsgBoxStyle.Critical, "Erro Código Controle!");
                    return false;
                }
            }

            return true;
        }
        #endregion " VERIFICA CONTROLE DRM "

        #region " VERIFICA CBO "

        /// <summary>
        /// Empty passes. Otherwise exactly 6 digits are required after removing dots and dashes.
        /// </summary>
        private static bool ValidaCBO(string Cbo)

        {
            Cbo = Cbo.Trim();
            // The KeyPress cap of 7 characters allows exactly 6 digits plus the '.' that the CBO
            // mask inserts.
            Cbo = Cbo.Replace(".", "").Replace("-", "");
            if (Cbo.Length != 0)
            {
                if (Cbo.Length != 6)
                {
                    MsgBox("CBO Invalido!!", MsgBoxStyle.Critical, "Erro CBO!");
                    return false;
                }
            }

            return true;
        }
        #endregion " VERIFICA CBO "

        #region " VALIDAÇÃO DE CONTROLES "

        /// <summary>
        /// KeyDown fires before KeyPress and TextChanged. It records whether the Delete key started
        /// this edit, so the mask routines can skip reinserting separators while the user deletes.
        /// </summary>
        private void TxtTalreNix_KeyDown(System.Object sender, System.Windows.Forms.KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Delete)
                _Delete = true;
            else
            {
                // Any other key clears the flag, so it describes only the key that started the
                // current edit. SomenteNumeros can still set it during KeyPress when '.' is typed
                // in a numeric mode.
                _Delete = false;
            }

        }

        /// <summary>
        /// Runs before the character reaches the text. Setting e.Handled drops the key. The length
        /// caps below read _backspace before SomenteNumeros has run, so the flag still holds the
        /// value left by the previous keystroke.
        /// </summary>
        private void TxtTalreNix_KeyPress(System.Object sender, System.Windows.Forms.KeyPressEventArgs e)
        {

            // Each cap is the length of the fully masked value. For example, CPF "000.000.000-00"
            // is 14 characters and CNPJ "00.000.000/0000-00" is 18. When the cap is reached,
            // further typing is blocked until a backspace sets _backspace.
            if (!_backspace)
            {
                // CELULAR
                if (m_TipoValidacao == "Celular" & this.TextLength == 15)
                    e.Handled = true;
                // TELEFONE
                if (m_TipoValidacao == "Telefone" & this.TextLength== 14)
                    e.Handled = true;
                // CPF
                if (m_TipoValidacao == "CPF" & this.TextLength == 14)
                    e.Handled = true;
                // CEI
                if (m_TipoValidacao == "CEI" & this.TextLength == 13)
                    e.Handled = true;
                // CNPJ
                if (m_TipoValidacao == "CNPJ" & this.TextLength == 18)
                    e.Handled = true;
                // DATA
                if (m_TipoValidacao == "Data" & this.TextLength == 10)
                    e.Handled = true;
                // CEP
                if (m_TipoValidacao == "CEP" & this.TextLength == 10)
                    e.Handled = true;
                // MUNICIPIO
                if (m_TipoValidacao == "Municipio" & this.TextLength == 9)
                    e.Handled = true;
                // cod CNAE
                if (m_TipoValidacao == "CNAE" & this.TextLength == 10)
                    e.Handled = true;
                // natureza Juridica
                if (m_TipoValidacao == "NatJuridica" & this.TextLength == 5)
                    e.Handled = true;
                // NCM
                if (m_TipoValidacao == "Ncm" & this.TextLength == 10)
                    e.Handled = true;
                //CFOP
                if ((m_TipoValidacao == "CFOPS" | m_TipoValidacao == "CFOPE" | m_TipoValidacao== "CFOP") & this.TextLength == 4)
                    e.Handled = true;
                // Condomínio
                if ((m_TipoValidacao == "MascaraCondominio" | m_TipoValidacao == "ControleDRM" | m_TipoValidacao == "CBO") & this.TextLength== 7)
                    e.Handled = true;
                // Decimal3
                if ((m_TipoValidacao == "Decimal3" | m_TipoValidacao == "Decimal4") & this.TextLength == 19)
                    e.Handled = true;
            }

            // MOEDA
            if (m_TipoValidacao == "Moeda")
            {
                // Saved before the character lands. The mask routine runs in TextChanged after the
                // edit and needs to know where the caret was.
                IntSelecao = this.SelectionStart;
                // The code is kept as a short because SomenteNumeros takes and returns one.
                short Keyascii = Convert.ToInt16(Strings.Asc(e.KeyChar));
                // A comma (44) on a short value promotes the decimals to the integer part. For
                // example, "0,12" becomes 12 and prints as "12,00". The caret then moves just
                // before the comma.
                if (Keyascii == 44)
                {
                    if (this.Text.Length == 4)
                    {
                        // Substring(2, 2) assumes the text has four characters in the form
                        // "0,dd". Shorter text is skipped.
                        if (Conversions.ToDouble(this.Text.Substring(2, 2)) > 0d && Conversions.ToDouble(this.Text.Substring(2, 2)) < 99d)
                        {
                            this.Text = String.Format("{0:N}", Conversions.ToDouble(this.Text) * 100d);
                        }
                    }

                    // The text is read again after any rewrite. An unchanged "0,dd" is 4
                    // characters and the caret goes to index 2. A promoted value such as "12,00"
                    // is 5 characters and the caret goes to index 3. Both positions are just after
                    // the comma.
                    if (this.Text.Length == 4)
                    {
                        this.SelectionStart = 2;
                        this.ScrollToCaret();
                    }

                    if (this.TextLength== 5)
                    {
                        this.SelectionStart = 3;
                        this.ScrollToCaret();
                    } 
                }

                // Records whether the key was a typed zero. ValidaMaskMoeda uses this to tell a
                // typed '0' apart from one produced by formatting. It is set again after
                // filtering, so a rejected key clears it.
                if (Keyascii == 48)
                    BooDigitouZero = true;
                else
                {
                    BooDigitouZero = false;
                }

                // SomenteNumeros clears _backspace and may set it again, so from this point the
                // flag describes the current key rather than the previous one.
                Keyascii = SomenteNumeros(Keyascii);

                // Looks at the character left of the caret before the edit. If it is a separator,
                // the backspace will remove it, and the mask routine must remove the neighbouring
                // digit as well.
                if (_backspace && this.SelectionStart > 0)
                {
                    if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ".")
                    {
                        BooEhPonto = true;
                    }

                    if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ",")
                    {
                        BooEhVirgula = true;
                    }
                }

                if (Keyascii == 48)
                    BooDigitouZero = true;
                else
                {
                    BooDigitouZero = false;
                }

                // A comma also returns 0 from SomenteNumeros, so after the caret has moved the
                // comma itself is never inserted.
                if (Keyascii == 0)
                    e.Handled = true;
            }
            else if (m_TipoValidacao == "Decimal3")
            {
                // The Decimal3 comma shortcut expects text of the form "0,ddd" with five
                // characters.
                IntSelecao = this.SelectionStart;
                short Keyascii = Convert.ToInt16(Strings.Asc(e.KeyChar));
                if (Keyascii == 44)
                {
                    // Same shortcut as Moeda with three decimals. For example, "0,012" becomes 12
                    // and prints as "12,000", 6 characters, so the caret goes to index 3.
                    if (this.Text.Length == 5)
                    {
                        if (Conversions.ToDouble(this.Text.Substring(2, 3)) > 0d && Conversions.ToDouble(this.Text.Substring(2, 3)) < 999d)
                        {
                            this.Text = String.Format("{0:N3}", Conversions.ToDouble(this.Text) * 1000d);
                        }
                    }

                    if (this.Text.Length == 5)
                    {
                        this.SelectionStart = 2;
                        this.ScrollToCaret();
                    }

                    if (this.TextLength == 6)
                    {

                        this.SelectionStart = 3;
                        this.ScrollToCaret();
                    } 
                }

                if (Keyascii == 48)
                    BooDigitouZero = true;
                else
                {
                    BooDigitouZero = false;
                }

                Keyascii = SomenteNumeros(Keyascii);

                if (_backspace && this.SelectionStart > 0)
                {
                    if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ".")
                    {
                        BooEhPonto = true;
                    }

                    if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ",")
                    {
                        BooEhVirgula = true;
                    }
                }

                if (Keyascii == 48)
                    BooDigitouZero = true;
                else
                {
                    BooDigitouZero = false;
                }

                if (Keyascii == 0)
                    e.Handled = true;
            }
            else if (m_TipoValidacao == "Decimal4")
            {
                IntSelecao = this.SelectionStart;
                short Keyascii = Convert.ToInt16(Strings.Asc(e.KeyChar));
                if (Keyascii == 44)
                {
                    // With four decimals, "0,0012" becomes 12 and prints as "12,0000", 7
                    // characters, so the caret goes to index 3.
                    if (this.Text.Length == 6)
                    {
                        if (Conversions.ToDouble(this.Text.Substring(2, 4)) > 0d && Conversions.ToDouble(this.Text.Substring(2, 4)) < 9999d)
                        {
                            this.Text = String.Format("{0:N4}", Conversions.ToDouble(this.Text) * 10000d);
                        }
                    }

                    if (this.Text.Length == 6)
                    {
                        this.SelectionStart = 2;
                        this.ScrollToCaret();
                    }

                    if (this.TextLength== 7)
                    {
                        this.SelectionStart = 3;
                        this.ScrollToCaret();
                    } 
                }

                if (Keyascii == 48)
                    BooDigitouZero = true;
                else
                {
                    BooDigitouZero = false;
                }

                Keyascii = SomenteNumeros(Keyascii);

                if (_backspace)
                {

                    if (this.SelectionStart > 0)
                    {

                        if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ".")
                        {
                            BooEhPonto = true;
                        }

                        if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ",")
                        {
                            BooEhVirgula = true;
                        }
                    }
                }

                if (Keyascii == 0)
                    e.Handled = true;
            }
            else if (m_TipoValidacao == "Decimal6")
            {
                IntSelecao = this.SelectionStart;
                short Keyascii = Convert.ToInt16(Strings.Asc(e.KeyChar));
                if (Keyascii == 44)
                {
                    // With six decimals, "0,000012" becomes 12 and prints as "12,000000", 9
                    // characters, so the caret goes to index 3.
                    if (this.Text.Length == 8)
                    {
                        if (Conversions.ToDouble(this.Text.Substring(2, 6)) > 0d && Conversions.ToDouble(this.Text.Substring(2, 6)) < 999999d)
                        {
                            this.Text = String.Format("{0:N6}", Conversions.ToDouble(this.Text) * 1000000d);
                        } 
                    }

                    if (this.Text.Length == 8)
                    { 
                        this.SelectionStart = 2;
                        this.ScrollToCaret();
                    } 

                    if (this.TextLength== 9)
                    {
                        this.SelectionStart = 3;
                        this.ScrollToCaret();
                    } 
                }

                if (Keyascii == 48)
                    BooDigitouZero = true;
                else
                {
                    BooDigitouZero = false;
                }

                Keyascii = SomenteNumeros(Keyascii);

                if (_backspace)
                {

                    if (this.SelectionStart > 0)
                    {

                        if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ".")
                        {
                            BooEhPonto = true;
                        }

                        if (Conversions.ToString(this.Text[this.SelectionStart - 1]) == ",")
                        {
                            BooEhVirgula = true;
                        }
                    }
                }

                if (Keyascii == 0)
                    e.Handled = true;
            }
            else if (m_TipoValidacao == "CPF" | m_TipoValidacao == "CEI" | m_TipoValidacao == "CNPJ" | m_TipoValidacao == "PIS" | m_TipoValidacao== "Data" | m_TipoValidacao == "Telefone" | m_TipoValidacao == "Celular" | m_TipoValidacao == "Numeros" | m_TipoValidacao == "CEP" | m_TipoValidacao == "Municipio" | m_TipoValidacao == "CNAE" | m_TipoValidacao== "NatJuridica" | m_TipoValidacao== "Ncm" | m_TipoValidacao == "CFOPS" | m_TipoValidacao == "CFOPE" | m_TipoValidacao== "CFOP" | m_TipoValidacao == "MascaraCondominio" | m_TipoValidacao == "ControleDRM" | m_TipoValidacao== "CBO")
            {
                // All digit-only types share this filter. Their separators cannot be typed and are
                // supplied by the TextChanged masks.
                short Keyascii = Convert.ToInt16(Strings.Asc(e.KeyChar));
                Keyascii = SomenteNumeros(Keyascii);

                if (Keyascii == 0)
                    e.Handled = true;
            }
            else if (m_TipoValidacao == "Letras")
            {
                // Letras uses only the accept or reject result, and the character keeps its typed
                // case.
                short Keyascii = Convert.ToInt16(Strings.Asc(e.KeyChar));
                Keyascii = (short)SomenteLetras(Keyascii);
                if (Keyascii == 0)
                    e.Handled = true;
            }

        }

        /// <summary>
        /// Every assignment to Text inside the mask routines below raises TextChanged again, so
        /// this switch can run a second time with the already formatted value. Each mask routine
        /// must therefore leave text that it would not change again.
        /// </summary>
        private void TxtTalreNix_TextChanged(object sender, EventArgs e)
        {
            // The same ?? "" guard as OnValidating. A null or unknown type leaves the text
            // untouched.
            switch (m_TipoValidacao ?? "")
            {
                case "Moeda":
                    {
                        // The control passes itself. The mask routines read the text through the
                        // parameter and the caret through this, which here are the same object.
                        ValidaMaskMoeda(this);
                        break;
                    }
                case "Decimal3":
                    {
                        ValidaMaskDecimal3(this);

                        break;
                    }
                case "Decimal4":
                    {
                        ValidaMaskDecimal4(this);

                        break;
                    }
                case "Decimal6":
                    {
                        ValidaMaskDecimal6(this);

                        break;
                    }
                case "CPF":
                    {
                        ValidaMaskCPF(this);
                        break;
                    }
                case "CEI":
                    {
                        ValidaMaskCEI(this);
                        break;
                    }
                case "CNPJ":
                    {
                        ValidaMaskCNPJ(this);
                        break;
                    }
                case "CEP":
                    {
                        ValidaMaskCEP(this);

                        break;
                    }
                case "Data":
                    {
                        ValidaMaskData(this);

                        break;
                    }
                case "Celular":
                    {
                        ValidaMaskCelular(this);
                        break;
                    }
                case "Telefone":
                    {
                        ValidaMaskTelefone(this);

                        break;
                    }
                case "Municipio":
                    {
                        ValidaMaskMunicipio(this);
                        break;
                    }
                case "CNAE":
                    {
                        ValidaMaskCnae(this);

                        break;
                    }
                case "NatJuridica":
                    {
                        ValidaMaskNatJuridica(this);

                        break;
                    }
                case "Ncm":
                    {
                        ValidaMaskNCM(this);

                        break;
                    }
                case "CFOP":
                    {
                        ValidaMaskCFOP(this);

                        break;
                    }
                case "CFOPS":
                    {
                        ValidaMaskCFOPS(this);

                        break;
                    }
                case "CFOPE":
                    {
                        ValidaMaskCFOPE(this);

                        break;
                    }
                case "MascaraCondominio":
                    {
                        // The argument type selects the TextBox overload. The string overload of
                        // the same name is the length validator.
                        this.ValidaMaskCondominio(this);

                        break;
                    }
                case "ControleDRM":
                    {
                        ValidaMaskControleDRM(this);

                        break;
                    }
                case "CBO":
                    {
                        ValidaMaskCBO(this);

                        break;
                    }
            }
        }

        #endregion " VALIDAÇÃO DE CONTROLES "

        #region " MASCARAS DE MOEDA "

        /// <summary>
        /// Keeps a currency value with two decimals as the user types. All separators are stripped,
        /// the digits are read as an integer number of cents, and the text is rebuilt with "{0:N}".
        /// The literal "0,00" checks assume a culture whose decimal separator is a comma and whose
        /// group separator is a dot.
        /// </summary>
        private void ValidaMaskMoeda(TextBox Moeda)
        {

            // Working copy. Whichever branch runs, the final Text is rebuilt from this string's
            // digits at the end.
            string strValor = Moeda.Text;
            // Backspace path. It fixes up the text the user just shortened, and removes a dot or
            // comma the user deleted next to the caret, as recorded in BooEhPonto and BooEhVirgula
            // during KeyPress.
            if (_backspace)
            {
                // A caret at 0 keeps the position saved in KeyPress.
                if (this.SelectionStart != 0)
                    IntSelecao = this.SelectionStart;

                // Split on the comma gives the integer part, still holding its group dots, and the
                // decimals.
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Length > 1)
                {
                    if (MoedaTemp[0] != "")
                    {
                        // A leading '.' left after deleting the first digit of a group is dropped
                        // before ToLong reads the integer part.
                        if (MoedaTemp[0].Substring(0, 1) == ".")
                            MoedaTemp[0] = MoedaTemp[0].Remove(0, 1);
                        // With a zero integer part and fewer than two decimals left after a
                        // deletion, the decimals are left-padded so the cents keep their place.
                        // For example, "0,5" becomes "0,05".
                        if (MoedaTemp[1].Length < 2 & Conversions.ToLong(MoedaTemp[0]) == 0L)
                        {
                            strValor = MoedaTemp[0] + "," + MoedaTemp[1].PadLeft(2, '0');
                            // The padding adds one character before the caret, so the saved
                            // position moves one place right.
                            IntSelecao = IntSelecao + 1;
                        }
                    }
                    else
                    {
                        // An empty integer part means the text began with the comma. The caret
                        // goes just after "0,".
                        IntSelecao = 2;
                    }
                }

                // The backspace removed the group dot rather than a digit, so the digit left of
                // the new caret is removed as well. For example, backspacing just after the dot in
                // "1.234,56" leaves "1234,56" with the caret at 1, and removing index 0 gives
                // "234,56".
                if (BooEhPonto)
                {
                    strValor = strValor.Remove(this.SelectionStart - 1, 1);
                    IntSelecao = IntSelecao - 1;
                }

                // Both flags are cleared after use, so each applies to one keystroke only.
                BooEhPonto = false;

                // The backspace removed the comma, so the first decimal to the right of the caret
                // is removed instead. For example, "12,34" with the caret after the comma becomes
                // "1234" with the caret at 2. Removing index 2 gives "124", which prints as
                // "1,24".
                if (BooEhVirgula)
                {
                    strValor = strValor.Remove(this.SelectionStart, 1);
                    IntSelecao = IntSelecao + 1;
                }

                BooEhVirgula = false;
            }
            else

            {
                if (this.SelectionStart > 0)
                    IntSelecao = this.SelectionStart;
                // Strings.Split on empty text returns one empty element, so an emptied field goes
                // to the else branch and ends up as "0,00".
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Count() > 1)
                {
                    // A third decimal digit means a key was typed inside the decimals. The extra
                    // trailing digit is cut so the value keeps two decimals. If that digit is a
                    // zero the user did not type (BooDigitouZero false), it is also dropped.
                    if (MoedaTemp[1].Length > 2)
                    {
                        if (MoedaTemp[0] != "0")
                        {
                            if (strValor.Length == 4 | (this.SelectionStart > 0 & this.SelectionStart <= 4))
                            {
                                MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                // "{0:N}" has no effect on a string argument, so strValor becomes
                                // just the joined digits. For example, typing 5 right after the
                                // comma in "1,23" gives "1,523" with the caret at 3. The last
                                // digit is cut, giving "152", which prints as "1,52".
                                strValor = String.Format("{0:N}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                            else if (strValor.Length == 5 | this.SelectionStart >= 5)
                            {
                                // A third decimal at the end is dropped only when it is a '0' the
                                // user did not type. A typed zero stays and shifts the value left.
                                if (MoedaTemp[1].Substring(2, 1) == "0" & BooDigitouZero == false)
                                {
                                    MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length - 1, 1);
                                    strValor = String.Format("{0:N}", MoedaTemp[0] + MoedaTemp[1]);
                                }
                            }
                        }
                    }
                }
                else
                {
                    // Without a comma, the whole text is taken as digits.
                    strValor = MoedaTemp[0];
                }
            }

            // Worked example: "1.234,567" becomes "1234567", which is 12345,67 after dividing by
            // 100 and prints as "12.345,67". A newly typed digit therefore shifts the whole value
            // one place left.
            String strTempo = strValor.Replace(",", "").Replace(".", "");
            if (strTempo.Equals(""))
                strTempo = "0";
            // Padding to three digits keeps at least one integer digit plus two decimals. Empty
            // input becomes "000", which prints as "0,00".
            strTempo = strTempo.PadLeft(3, '0');
            // Drops one leading zero left by the padding once there are more than three digits, so
            // "0123" is read as "123", that is 1,23.
            if (strTempo.Length > 3 & strTempo.Substring(0, 1) == "0")
                strTempo = strTempo.Substring(1, strTempo.Length -1);
            // strTempo holds only digits at this point, so culture separators cannot affect the
            // parse.
            double dbltempo = Conversions.ToDouble(strTempo) / 100.0d;
            Moeda.Text = String.Format("{0:N}", dbltempo);
            // For zero and for values below 0,10 the caret goes to the end, so new digits keep
            // entering from the right.
            if (Moeda.Text == "0,00" | Moeda.Text.Substring(0, 3) == "0,0")
                this.SelectionStart = Moeda.TextLength;
            else
            {
                // After a backspace, a positive integer part restores the saved caret, limited to
                // the text length. A zero integer part puts the caret one place right of the saved
                // position.
                if (_backspace)
                {
                    var Tempo = Strings.Split(Moeda.Text, ",");
                    if (Tempo[0] != "")
                    {
                        if (Conversions.ToLong(Tempo[0]) > 0L)
                        {
                            if (IntSelecao > Moeda.TextLength)
                                this.SelectionStart = Moeda.TextLength;
                            else
                            {
                                this.SelectionStart = IntSelecao;
                            }
                        }
                        else
                        {
                            // For example, with "0,45" the caret goes one place right of the saved
                            // position, which keeps it after the same digit once the text has been
                            // padded.
                            this.SelectionStart = IntSelecao + 1;
                        }
                    }
                }
                else
                {
                    if (IntSelecao != 0)
                    {
                        var Tempo = Strings.Split(Moeda.Text, ".");
                        // Each group dot added by formatting lies left of the caret. Adding the
                        // number of dots moves the caret past them. For example, "1.234,56" splits
                        // into two parts, which adds 1.
                        this.SelectionStart = IntSelecao + (Tempo.Length - 1);
                    }
                    else
                    {
                        // With no saved position the caret goes to the end, so digits keep
                        // entering from the right.
                        this.SelectionStart = Moeda.TextLength;
                    }
                }
            }

            // Keeps the caret visible when the value is wider than the box.
            this.ScrollToCaret();
        }

        /// <summary>
        /// Same scheme as ValidaMaskMoeda with three decimals: divide by 1000, format "{0:N3}", pad
        /// to 4. For example, "1234" becomes 1,234.
        /// </summary>
        private void ValidaMaskDecimal3(TextBox Moeda)
        {

            string strValor = Moeda.Text;
            if (_backspace)
            {
                if (this.SelectionStart != 0)
                    IntSelecao = this.SelectionStart;
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Length > 1)
                {
                    if (MoedaTemp[0] != "")
                    {
                        if (MoedaTemp[0].Substring(0, 1) == ".")
                            MoedaTemp[0] = MoedaTemp[0].Remove(0, 1);

                        // Same repair as Moeda with three decimals. For example, "0,12" becomes
                        // "0,012" and the caret moves one place right.
                        if (MoedaTemp[1].Length < 3 & Conversions.ToLong(MoedaTemp[0]) == 0L)
                        {
                            strValor = MoedaTemp[0] + "," + MoedaTemp[1].PadLeft(3, '0');
                            IntSelecao = IntSelecao + 1;
                        }
                    }
                    else
                    {
                        IntSelecao = 2;
                    }
                }

                if (BooEhPonto)
                {
                    strValor = strValor.Remove(this.SelectionStart - 1, 1);
                    IntSelecao = IntSelecao - 1;
                }

                BooEhPonto = false;

                if (BooEhVirgula)
                {
                    // Here the index is SelectionStart - 1, where Moeda and Decimal4 use
                    // SelectionStart.
                    strValor = strValor.Remove(this.SelectionStart - 1, 1);
                    IntSelecao = IntSelecao + 1;
                }

                BooEhVirgula = false;
            }
            else

            {
                if (this.SelectionStart > 0)
                    IntSelecao = this.SelectionStart;
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Count() > 1)
                {

                    if (MoedaTemp[1].Length > 3)
                    {
                        // With a zero integer part, a fourth decimal digit drops the leading
                        // decimal zero instead of the last digit, so digits keep shifting in from
                        // the right. For example, "0,0123" becomes "0,123".
                        if (MoedaTemp[0] == "0")
                        {

                            if (MoedaTemp[1].Substring(0, 1) == "0")
                            {
                                MoedaTemp[1] = MoedaTemp[1].Remove(0, 1);
                                // As in Moeda, the format has no effect on a string, so strValor
                                // becomes the joined digits, for example "0123".
                                strValor = String.Format("{0:N3}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                        }
                        else

                        {
                            if (strValor.Length == 5 | (this.SelectionStart > 0 & this.SelectionStart <= 5))
                            {

                                MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                strValor = String.Format("{0:N3}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                            else if (strValor.Length == 6 | this.SelectionStart >= 6)
                            {
                                if (MoedaTemp[1].Substring(3, 1) == "0" & BooDigitouZero == false)
                                {
                                    MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                    strValor = String.Format("{0:N3}", MoedaTemp[0] + MoedaTemp[1]);
                                }
                            }
                        }
                    }
                }
                else
                {
                    strValor = MoedaTemp[0];
                }
            }
            string strTempo = strValor.Replace(",", "").Replace(".", "");
            if (strTempo.Equals(""))
                strTempo = "0";
            // Four digits keep one integer digit plus three decimals. An empty value becomes
            // "0000", which prints as "0,000".
            strTempo = strTempo.PadLeft(4, '0');
            if (strTempo.Length > 4 & strTempo.Substring(0, 1) == "0")
                strTempo = strTempo.Substring(1, strTempo.Length -1);
            double dbltempo = Conversions.ToDouble(strTempo) / 1000.0d;
            Moeda.Text = String.Format("{0:N3}", dbltempo);
            // Zero and values below 0,010 send the caret to the end.
            if (Moeda.Text == "0,000" | Moeda.Text.Substring(0, 4) == "0,00")
                this.SelectionStart = Moeda.TextLength;
            else
            {
                if (_backspace)
                {
                    var Tempo = Strings.Split(Moeda.Text, ",");
                    if (Conversions.ToLong(Tempo[0]) > 0L)
                    {
                        if (IntSelecao > Moeda.TextLength)
                            this.SelectionStart = Moeda.TextLength;
                        else
                        {
                            this.SelectionStart = IntSelecao;
                        }
                    }
                    else
                    {
                        this.SelectionStart = IntSelecao + 1;
                    }
                }
                else
                {
                    if (IntSelecao != 0)
                    {
                        var Tempo = Strings.Split(Moeda.Text, ".");
                        this.SelectionStart = IntSelecao + (Tempo.Length - 1);
                    }
                    else
                    {
                        this.SelectionStart = Moeda.TextLength;
                    }
                }
            }

            this.ScrollToCaret();
        }

        /// <summary>
        /// Same scheme with four decimals: divide by 10000, format "{0:N4}", pad to 5.
        /// </summary>
        private void ValidaMaskDecimal4(TextBox Moeda)
        {

            string strValor = Moeda.Text;
            if (_backspace)
            {
                if (this.SelectionStart != 0)
                    IntSelecao = this.SelectionStart;
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Length > 1)
                {
                    if (MoedaTemp[0] != "")
                    {
                        if (MoedaTemp[0].Substring(0, 1) == ".")
                            MoedaTemp[0] = MoedaTemp[0].Remove(0, 1);

                        // Same repair with four decimals. For example, "0,123" becomes "0,0123".
                        if (MoedaTemp[1].Length < 4 & Conversions.ToLong(MoedaTemp[0]) == 0L)
                        {
                            strValor = MoedaTemp[0] + "," + MoedaTemp[1].PadLeft(4, '0');
                            IntSelecao = IntSelecao + 1;
                        }
                    }
                    else
                    {
                        IntSelecao = 2;
                    }
                }

                if (BooEhPonto)
                {
                    strValor = strValor.Remove(this.SelectionStart - 1, 1);
                    IntSelecao = IntSelecao - 1;
                }

                BooEhPonto = false;

                if (BooEhVirgula)
                {
                    strValor = strValor.Remove(this.SelectionStart, 1);
                    IntSelecao = IntSelecao + 1;
                }

                BooEhVirgula = false;
            }
            else

            {
                if (this.SelectionStart > 0)
                    IntSelecao = this.SelectionStart;
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Count() > 1)
                {

                    if (MoedaTemp[1].Length > 4)
                    {
                        if (MoedaTemp[0] == "0")
                        {

                            if (MoedaTemp[1].Substring(0, 1) == "0")
                            {
                                MoedaTemp[1] = MoedaTemp[1].Remove(0, 1);
                                strValor = String.Format("{0:N4}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                        }
                        else

                        {
                            if (strValor.Length == 6 | (this.SelectionStart > 0 & this.SelectionStart <= 6))
                            {

                                MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                strValor = String.Format("{0:N4}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                            else if (strValor.Length == 7 | this.SelectionStart >= 7)
                            {
                                if (MoedaTemp[1].Substring(4, 1) == "0" & BooDigitouZero == false)
                                {
                                    MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                    strValor = String.Format("{0:N4}", MoedaTemp[0] + MoedaTemp[1]);
                                }
                            }
                        }
                    }
                }
                else
                {
                    strValor = MoedaTemp[0];
                }
            }

            string strTempo = strValor.Replace(",", "").Replace(".", "");
            if (strTempo.Equals(""))
                strTempo = "0";
            // Five digits keep one integer digit plus four decimals. For example, "12345" is read
            // as 1,2345.
            strTempo = strTempo.PadLeft(5, '0');
            if (strTempo.Length > 5 & strTempo.Substring(0, 1) == "0")
                strTempo = strTempo.Substring(1, strTempo.Length -1);
            double dbltempo = Conversions.ToDouble(strTempo) / 10000.0d;
            Moeda.Text = String.Format("{0:N4}", dbltempo);
            if (Moeda.Text == "0,0000" | Moeda.Text.Substring(0, 5) == "0,000")
                this.SelectionStart = Moeda.TextLength;
            else
            {
                if (_backspace)
                {
                    var Tempo = Strings.Split(Moeda.Text, ",");
                    if (Conversions.ToLong(Tempo[0]) > 0L)
                    {
                        if (IntSelecao > Moeda.TextLength)
                            this.SelectionStart = Moeda.TextLength;
                        else
                        {
                            this.SelectionStart = IntSelecao;
                        }
                    }
                    else
                    {
                        this.SelectionStart = IntSelecao + 1;
                    }
                }
                else
                {
                    if (IntSelecao != 0)
                    {
                        var Tempo = Strings.Split(Moeda.Text, ".");
                        this.SelectionStart = IntSelecao + (Tempo.Length - 1);
                    }
                    else
                    {
                        this.SelectionStart = Moeda.TextLength;
                    }
                }
            }

            this.ScrollToCaret();
        }


        /// <summary>
        /// Same scheme with six decimals: divide by 1000000, format "{0:N6}", pad to 7.
        /// </summary>
        private void ValidaMaskDecimal6(TextBox Moeda)
        {

            string strValor = Moeda.Text;
            if (_backspace)
            {
                if (this.SelectionStart != 0)
                    IntSelecao = this.SelectionStart;
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Length > 1)
                {
                    if (MoedaTemp[0] != "")
                    {
                        if (MoedaTemp[0].Substring(0, 1) == ".")
                            MoedaTemp[0] = MoedaTemp[0].Remove(0, 1);

                        // Same repair with six decimals. For example, "0,12345" becomes
                        // "0,012345".
                        if (MoedaTemp[1].Length < 6 & Conversions.ToLong(MoedaTemp[0]) == 0L)
                        {
                            strValor = MoedaTemp[0] + "," + MoedaTemp[1].PadLeft(6, '0');
                            IntSelecao = IntSelecao + 1;
                        }
                    }
                    else
                    {
                        IntSelecao = 2;
                    }
                }

                if (BooEhPonto)
                {
                    strValor = strValor.Remove(this.SelectionStart - 1, 1);
                    IntSelecao = IntSelecao - 1;
                }

                BooEhPonto = false;

                if (BooEhVirgula)
                {
                    strValor = strValor.Remove(this.SelectionStart , 1);
                    IntSelecao = IntSelecao + 1;
                }

                BooEhVirgula = false;
            }
            else

            {
                if (this.SelectionStart > 0)
                    IntSelecao = this.SelectionStart;
                var MoedaTemp = Strings.Split(Moeda.Text, ",");
                if (MoedaTemp.Count() > 1)
                {

                    if (MoedaTemp[1].Length > 6)
                    {
                        if (MoedaTemp[0] == "0")
                        {

                            if (MoedaTemp[1].Substring(0, 1) == "0")
                            {
                                MoedaTemp[1] = MoedaTemp[1].Remove(0, 1);
                                // This branch formats with "{0:N}" instead of "{0:N6}". The text
                                // is rebuilt afterwards with N6 from the digits alone.
                                strValor = String.Format("{0:N}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                        }
                        else

                        {

                            if (strValor.Length == 8 | (this.SelectionStart > 0 & this.SelectionStart <= 8))
                            {

                                MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                strValor = String.Format("{0:N6}", MoedaTemp[0] + MoedaTemp[1]);
                            }
                            else if (strValor.Length == 9 | this.SelectionStart >= 9)
                            {
                             
                                if (MoedaTemp[1].Substring(6, 1) == "0" & BooDigitouZero == false)
                                {
                                    MoedaTemp[1] = MoedaTemp[1].Remove(MoedaTemp[1].Length-1, 1);
                                    strValor = String.Format("{0:N6}", MoedaTemp[0] + MoedaTemp[1]);
                                }
                            }
                        }
                    }
                }
                else
                {
                    strValor = MoedaTemp[0];
                }
            }

            string strTempo = strValor.Replace(",", "").Replace(".", "");
            if (strTempo.Equals(""))
                strTempo = "0";
            // Seven digits keep one integer digit plus six decimals. An empty value becomes
            // "0,000000".
            strTempo = strTempo.PadLeft(7, '0');
            if (strTempo.Length > 7 & strTempo.Substring(0, 1) == "0")
                strTempo = strTempo.Substring(1, strTempo.Length -1);
            // For example, "1234567" becomes 1,234567 after the division and prints as "1,234567".
            double dbltempo = Conversions.ToDouble(strTempo) / 1000000.0d;
            Moeda.Text = String.Format("{0:N6}", dbltempo);
            if (Moeda.Text == "0,000000" | Moeda.Text.Substring(0, 7) == "0,00000")
                this.SelectionStart = Moeda.TextLength;
            else
            {
                if (_backspace)
                {
                    var Tempo = Strings.Split(Moeda.Text, ",");
                    if (Conversions.ToLong(Tempo[0]) > 0L)
                    {
                        if (IntSelecao > Moeda.TextLength)
                            this.SelectionStart = Moeda.TextLength;
                        else
                        {
                            this.SelectionStart = IntSelecao;
                        }
                    }
                    else
                    {
                        this.SelectionStart = IntSelecao + 1;
                    }
                }
                else
                {
                    if (IntSelecao != 0)
                    {
                        var Tempo = Strings.Split(Moeda.Text, ".");
                        this.SelectionStart = IntSelecao + (Tempo.Length - 1);
                    }
                    else
                    {
                        this.SelectionStart = Moeda.TextLength;
                    }
                }
            }

            this.ScrollToCaret();
        }
        #endregion " MASCARAS DE MOEDA "

        #region " MASKS CPF "

        /// <summary>
        /// Inserts the CPF separators as the length passes 3, 7 and 11. The length-4, 8 and 12
        /// cases repair text where a digit landed where a separator belongs, for example after a
        /// paste. Backspace and Delete skip masking so separators can be removed.
        /// </summary>
        private void ValidaMaskCPF(TextBox CPF)
        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                // After a Delete-key edit the text is not reformatted. The caret moves to the
                // start and the box scrolls there.
                CPF.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (CPF.TextLength == 3)
            {
                // The appended dot raises TextChanged again at length 4. The length-4 check below
                // then finds the dot already at index 3 and does nothing, so the rewrite does not
                // repeat.
                CPF.Text = CPF.Text + ".";
                // Caret beyond the text length puts it at the end.
                CPF.SelectionStart = CPF.TextLength + 1;
            }
            else if (CPF.TextLength == 7)
            {
                CPF.Text = CPF.Text + ".";
                CPF.SelectionStart = CPF.TextLength + 1;
            }
            else if (CPF.TextLength == 11)
            {
                CPF.Text = CPF.Text + "-";
                CPF.SelectionStart = CPF.TextLength + 1;
            }
            else if (CPF.TextLength == 4)
            {
                // Four characters with no dot at index 3 means several digits arrived at once. For
                // example, pasting "1234" gives "123.4".
                if (CPF.Text.Substring(3, 1) != ".")
                {
                    CPF.Text = CPF.Text.Insert(3, ".");
                    CPF.SelectionStart = Strings.Len(CPF.Text) + 1;
                    return;
                }
            }
            else if (CPF.TextLength == 8)
            {
                if (CPF.Text.Substring(7, 1) != ".")
                {
                    CPF.Text = CPF.Text.Insert(7, ".");
                    CPF.SelectionStart = CPF.TextLength + 1;
                    return;
                }
            }
            else if (CPF.TextLength == 12)
            {
                if (CPF.Text.Substring(11, 1) != "-")
                {
                    CPF.Text = CPF.Text.Insert(11, "-");
                    CPF.SelectionStart = CPF.TextLength + 1;
                    return;
                }
            }
        }

        #endregion " MASKS CPF "

        #region " MASK CEI "

        /// <summary>
        /// The CEI mask only adds the dot after the first two digits. The rest is left as typed.
        /// </summary>
        private void ValidaMaskCEI(TextBox CEI)
        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                CEI.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (CEI.TextLength == 2)
            {
                // Appending the dot raises TextChanged at length 3, where the check below finds
                // the dot in place and stops.
                CEI.Text = CEI.Text + ".";
                CEI.SelectionStart = CEI.TextLength + 1;
            }
            else if (CEI.TextLength == 3)
            {
                if (CEI.Text.Substring(2, 1) != ".")
                {
                    CEI.Text = CEI.Text.Insert(2, ".");
                    CEI.SelectionStart = Strings.Len(CEI.Text) + 1;
                    return;
                }
            }
        }
        #endregion " MASK CEI "

        #region " MASKS CNPJ "

        /// <summary>
        /// The CNPJ separators go in at lengths 2 and 6 (dots), 10 (slash) and 15 (dash), giving
        /// "00.000.000/0000-00".
        /// </summary>
        private void ValidaMaskCNPJ(TextBox CNPJ)
        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                CNPJ.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (CNPJ.TextLength== 2 | CNPJ.TextLength == 6)
            {
                // For example, "12" becomes "12." and "12.345" becomes "12.345.". Each appended
                // separator raises TextChanged at the next length, where the matching check finds
                // it in place.
                CNPJ.Text = CNPJ.Text + ".";
                CNPJ.SelectionStart = CNPJ.TextLength + 1;
            }
            else if (CNPJ.TextLength == 10)
            {
                CNPJ.Text = CNPJ.Text + "/";
                CNPJ.SelectionStart = CNPJ.TextLength + 1;
            }
            else if (CNPJ.TextLength == 15)
            {
                CNPJ.Text = CNPJ.Text + "-";
                CNPJ.SelectionStart = CNPJ.TextLength + 1;
            }
            else if (CNPJ.TextLength == 3)
            {
                // Lengths 3, 7, 11 and 16 insert a separator that is absent from its place, for
                // example after a paste.
                if (CNPJ.Text.Substring(2, 1) != ".")
                {
                    CNPJ.Text = CNPJ.Text.Insert(2, ".");
                    CNPJ.SelectionStart = CNPJ.TextLength + 1;
                    return;
                }
            }
            else if (CNPJ.TextLength == 7)
            {
                if (CNPJ.Text.Substring(6, 1) != ".")
                {
                    CNPJ.Text = CNPJ.Text.Insert(6, ".");
                    CNPJ.SelectionStart = CNPJ.TextLength + 1;
                    return;
                }
            }
            else if (CNPJ.TextLength == 11)
            {
                if (CNPJ.Text.Substring(10, 1) != "/")
                {
                    CNPJ.Text = CNPJ.Text.Insert(10, "/");
                    CNPJ.SelectionStart = CNPJ.TextLength + 1;
                    return;
                }
            }
            else if (CNPJ.TextLength == 16)
            {
                if (CNPJ.Text.Substring(15, 1) != "-")
                {
                    CNPJ.Text = CNPJ.Text.Insert(15, "-");
                    CNPJ.SelectionStart = CNPJ.TextLength + 1;
                    return;
                }
            }
        }
        #endregion " MASKS CNPJ "

        #region " MASK CEP "

        /// <summary>
        /// Rebuilds the text from its digits, inserting '.' after 2 and '-' after the next 3, so
        /// "12345" becomes "12.345-".
        /// </summary>
        private void ValidaMaskCEP(TextBox CEP)

        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                CEP.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (CEP.TextLength == 2 | CEP.TextLength == 6 | CEP.TextLength == 8)
            {
                // The text is rebuilt from its digits, and separators already present are skipped
                // as non-numeric. For example, "12.345" rebuilds as "12.", then "12.345", then
                // "12.345-".
                string strTmp = "";
                int I = CEP.Text.Length-1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(CEP.Text.Substring(Ps, 1)) ? CEP.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 2)
                        strTmp = strTmp + ".";
                    if (strTmp.Length == 3 && strTmp.Substring(2, 1) != ".")
                        strTmp = "." + strTmp;
                    if (strTmp.Length == 6)
                        strTmp = strTmp + "-";
                    if (strTmp.Length == 7 && strTmp.Substring(6, 1) != "-")
                        strTmp = "-" + strTmp;
                }

                // Writing the text raises TextChanged again. The rebuilt lengths either are not in
                // the trigger list or rebuild to the same string, as "12.345-6" does at length 8.
                CEP.Text = strTmp;
                CEP.SelectionStart = CEP.TextLength + 1;
            }
        }
        #endregion " MASK CEP "

        #region " MASK DATE "

        /// <summary>
        /// The date mask adds '/' at lengths 2 and 5, giving "dd/MM/yyyy" with a length of 10.
        /// </summary>
        private void ValidaMaskData(TextBox Data)
        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                Data.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (Data.TextLength == 2)
            {
                // For example, "12" becomes "12/" and "12/05" becomes "12/05/". The TextChanged
                // raised at the next length finds the slash in place.
                Data.Text = Data.Text + "/";
                Data.SelectionStart = Data.TextLength + 1;
            }
            else if (Data.TextLength == 5)
            {
                Data.Text = Data.Text + "/";
                Data.SelectionStart = Data.TextLength + 1;
            }
            else if (Data.TextLength == 3)
            {
                // A missing slash at index 2 or 5 is inserted, so pasting "1205" gives "12/05".
                if (Data.Text.Substring(2, 1) != "/")
                {
                    Data.Text = Data.Text.Insert(2, "/");
                    Data.SelectionStart = Data.TextLength + 1;
                    return;
                }
            }
            else if (Data.TextLength == 6)
            {
                if (Data.Text.Substring(5, 1) != "/")
                {
                    Data.Text = Data.Text.Insert(5, "/");
                    Data.SelectionStart = Data.TextLength + 1;
                    return;
                }
            }
        }
        #endregion " MASK DATA "

        #region " MASK TELEFONE "

        /// <summary>
        /// Rebuilds "(dd) dddd-dddd" from the digits at the listed lengths. For example, digits
        /// "1143" become "(11) 43".
        /// </summary>
        private void ValidaMaskTelefone(TextBox Telefone)

        {
            if (_backspace)
                return;
            // The listed lengths are the points where a separator may be due. The rebuild strips
            // every non-digit and lays the digits out again.
            if (Telefone.TextLength== 1 | Telefone.TextLength == 3 | Telefone.TextLength == 4 | Telefone.TextLength == 5 | Telefone.TextLength == 9 | Telefone.TextLength == 10)
            {
                string strTmp = "";
                int I = Telefone.Text.Length -1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(Telefone.Text.Substring(Ps, 1)) ? Telefone.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 1 && strTmp.Substring(0, 1) != "(")
                        strTmp = "(" + strTmp;
                    if (strTmp.Length == 3)
                        strTmp = strTmp + ") ";
                    if (strTmp.Length == 4 && strTmp.Substring(3, 1) != ")")
                        strTmp = strTmp.Insert(3, ") ");
                    if (strTmp.Length == 5 && strTmp.Substring(4, 1) != " ")
                        strTmp = strTmp.Insert(4, " ");
                    // For example, "(11) 4324" is 9 characters and becomes "(11) 4324-".
                    if (strTmp.Length == 9)
                        strTmp = strTmp + "-";
                    if (strTmp.Length == 10 && strTmp.Substring(9, 1) != "-")
                        strTmp = strTmp.Insert(9, "-");
                }

                Telefone.Text = strTmp;
                Telefone.SelectionStart = Telefone.TextLength + 1;
                return;
            }
        }
        #endregion " MASK TELEFONE "

        #region " MASK CELULAR "

        /// <summary>
        /// Rebuilds on every change, not only at set lengths, giving "(dd) ddddd-dddd", 15
        /// characters in all.
        /// </summary>
        private void ValidaMaskCelular(TextBox Celular)

        {
            if (_backspace)
                return;
            // This routine has no length trigger, so every change is rebuilt. Existing brackets,
            // spaces and dashes are skipped as non-numeric and laid out again.
            string strTmp = "";
            int I = Celular.Text.Length - 1;
            for (int Ps = 0; Ps <= I; Ps++)
            {
                strTmp = strTmp + (Information.IsNumeric(Celular.Text.Substring(Ps, 1)) ? Celular.Text.Substring(Ps, 1) : "");
                if (strTmp.Length == 1)
                    strTmp = "(" + strTmp;
                if (strTmp.Length == 3)
                    strTmp = strTmp + ") ";
                if (strTmp.Length == 4 && strTmp.Substring(3, 1) != ")")
                    strTmp = strTmp.Insert(3, ") ");
                if (strTmp.Length == 5 && strTmp.Substring(4, 1) != " ")
                    strTmp = strTmp.Insert(4, " ");
                // The dash goes after "(dd) " plus five digits. For example, "(11) 99999" becomes
                // "(11) 99999-", and four more digits give 15 characters.
                if (strTmp.Length == 10)
                    strTmp = strTmp + "-";
                if (strTmp.Length == 11 && strTmp.Substring(10, 1) != "-")
                    strTmp = strTmp.Insert(10, "-");
            }

            Celular.Text = strTmp;
            Celular.SelectionStart = Celular.TextLength + 1;
            return;
        }
        #endregion " MASK CELULAR "

        #region " MASK MUNICIPIO "

        /// <summary>
        /// The Municipio mask gives "dd-ddd.dd", 9 characters, which matches the KeyPress cap.
        /// </summary>
        private void ValidaMaskMunicipio(TextBox Municipio)
        {
            if (_backspace)
                return;
            // For example, the digits 1234567 build "12-", then "12-34." at length 5, and end as
            // "12-34.567", 9 characters.
            if (Municipio.TextLength == 2 | Municipio.TextLength == 5 | Municipio.TextLength == 7)
            {
                string strTmp = "";
                int I = Municipio.Text.Length-1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(Municipio.Text.Substring(Ps, 1)) ? Municipio.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 2)
                        strTmp = strTmp + "-";
                    if (strTmp.Length == 3 && strTmp.Substring(2, 1) != "-")
                        strTmp = "-" + strTmp;
                    if (strTmp.Length == 5)
                        strTmp = strTmp + ".";
                    if (strTmp.Length == 6 && strTmp.Substring(5, 1) != ".")
                        strTmp = "." + strTmp;
                }

                Municipio.Text = strTmp;
                Municipio.SelectionStart = Municipio.TextLength + 1;
                return;
            }
        }
        #endregion " MASK MUNICIPIO "

        #region " MASK CNAE "

        /// <summary>
        /// The CNAE mask gives "d.ddd-d/dd", 10 characters.
        /// </summary>
        private void ValidaMaskCnae(TextBox Cnae)

        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                Cnae.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (Cnae.TextLength == 1 | Cnae.TextLength == 5 | Cnae.TextLength == 7)
            {
                // For example, the digits 1234567 build "1.", "1.234-" and "1.234-5/", and end as
                // "1.234-5/67".
                string strTmp = "";
                int I = Cnae.Text.Length -1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(Cnae.Text.Substring(Ps, 1)) ? Cnae.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 1)
                        strTmp = strTmp + ".";
                    if (strTmp.Length == 2 && strTmp.Substring(1, 1) != ".")
                        strTmp = "." + strTmp;
                    if (strTmp.Length == 5)
                        strTmp = strTmp + "-";
                    if (strTmp.Length == 6 && strTmp.Substring(5, 1) != "-")
                        strTmp = "-" + strTmp;
                    if (strTmp.Length == 7)
                        strTmp = strTmp + "/";
                    if (strTmp.Length == 8 && strTmp.Substring(7, 1) != "/")
                        strTmp = "/" + strTmp;
                }

                Cnae.Text = strTmp;
                Cnae.SelectionStart = Cnae.TextLength + 1;
                return;
            }
        }
        #endregion " MASK CNAE "

        #region " MASK NATUREZA JURIDICA "

        /// <summary>
        /// Puts '-' after three digits, giving "ddd-d". That is 5 characters, which matches the
        /// KeyPress cap.
        /// </summary>
        private void ValidaMaskNatJuridica(TextBox Natureza)

        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                Natureza.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (Natureza.TextLength == 3)
            {
                // The appended dash raises TextChanged at length 4, where the check below finds it
                // at index 3 and stops.
                Natureza.Text = Natureza.Text + "-";
                Natureza.SelectionStart = Natureza.TextLength + 1;
            }
            else if (Natureza.TextLength == 4)
            {
                if (Natureza.Text.Substring(3, 1) != "-")
                {
                    Natureza.Text = Natureza.Text.Insert(3, "-");
                    Natureza.SelectionStart = Natureza.TextLength + 1;
                    return;
                }
            }
        }
        #endregion " MASK NATUREZA JURIDICA "

        #region " MASK NCM "

        /// <summary>
        /// The NCM mask gives "dddd.dd.dd", 10 characters.
        /// </summary>
        private void ValidaMaskNCM(TextBox Ncm)

        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                Ncm.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (Ncm.TextLength == 4 | Ncm.TextLength == 5 | Ncm.TextLength == 7 | Ncm.TextLength == 8)
            {
                // For example, the digits 12345678 build "1234.", then "1234.56.", and end as
                // "1234.56.78".
                string strTmp = "";
                int I = Ncm.Text.Length - 1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(Ncm.Text.Substring(Ps, 1)) ? Ncm.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 4)
                        strTmp = strTmp + ".";
                    if (strTmp.Length == 5 && strTmp.Substring(4, 1) != ".")
                        strTmp = "." + strTmp;
                    if (strTmp.Length == 7)
                        strTmp = strTmp + ".";
                    if (strTmp.Length == 8 && strTmp.Substring(7, 1) != ".")
                        strTmp = "." + strTmp;
                }

                Ncm.Text = strTmp;
                Ncm.SelectionStart = Ncm.TextLength + 1;
                return;
            }
        }
        #endregion " MASK NCM "

        #region " MASK CFOP "

        /// <summary>
        /// Only the first character is checked. It must be a valid CFOP group digit (1, 2, 3, 5, 6
        /// or 7), otherwise the text is left unchanged.
        /// </summary>
        private void ValidaMaskCFOP(TextBox CFOP)

        {
            if (_backspace)
                return;
            // Only the first character is examined. Later digits pass through unchanged.
            if (CFOP.TextLength == 1)
            {
                string strTmp = "";
                int I = CFOP.Text.Length - 1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(CFOP.Text.Substring(Ps, 1)) ? CFOP.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 1)
                    {
                        if (strTmp.Substring(0, 1) != "1" & strTmp.Substring(0, 1) != "2" & strTmp.Substring(0, 1) != "3" & strTmp.Substring(0, 1) != "5" & strTmp.Substring(0, 1) != "6" & strTmp.Substring(0, 1) != "7")
                            strTmp = "";
                    }
                }

                // An empty result is not written back, so the typed character stays in the field.
                if (strTmp != "")
                {
                    CFOP.Text = strTmp;
                    CFOP.SelectionStart = CFOP.TextLength + 1;
                }
            }
        }

        /// <summary>
        /// A first digit other than 5, 6 or 7 clears the field.
        /// </summary>
        private void ValidaMaskCFOPS(TextBox CFOP)

        {
            if (_backspace)
                return;
            if (CFOP.TextLength == 1)
            {
                string strTmp = "";
                int I = CFOP.Text.Length - 1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(CFOP.Text.Substring(Ps, 1)) ? CFOP.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 1)
                    {
                        if (strTmp.Substring(0, 1) != "5" & strTmp.Substring(0, 1) != "6" & strTmp.Substring(0, 1) != "7")
                            strTmp = "";
                    }
                }

                // Here an empty result is written back, so a rejected first digit is removed from
                // the field.
                CFOP.Text = strTmp;
                CFOP.SelectionStart = CFOP.TextLength + 1;
            }
        }

        /// <summary>
        /// A first digit other than 1, 2 or 3 clears the field.
        /// </summary>
        private void ValidaMaskCFOPE(TextBox CFOP)

        {
            if (_backspace)
                return;
            if (CFOP.TextLength == 1)
            {
                string strTmp = "";
                int I = CFOP.Text.Length - 1;
                for (int Ps = 0; Ps <= I; Ps++)
                {
                    strTmp = strTmp + (Information.IsNumeric(CFOP.Text.Substring(Ps, 1)) ? CFOP.Text.Substring(Ps, 1) : "");
                    if (strTmp.Length == 1)
                    {
                        if (strTmp.Substring(0, 1) != "1" & strTmp.Substring(0, 1) != "2" & strTmp.Substring(0, 1) != "3")

                            strTmp = "";
                    }
                }

                // A first digit of 1, 2 or 3 is written back unchanged. Any other digit is
                // removed.
                CFOP.Text = strTmp;
                CFOP.SelectionStart = CFOP.TextLength + 1;
            }
        }

        /// <summary>
        /// The MascaraCondominio mask puts '.' after two digits.
        /// </summary>
        private void ValidaMaskCondominio(TextBox Condominio)

        {
            if (_backspace)
                return;
            if (Condominio.TextLength == 2)
            {
                // For example, "12" becomes "12.", and the KeyPress cap then stops at "12.dddd".
                Condominio.Text = Condominio.Text + ".";
                Condominio.SelectionStart = Condominio.TextLength + 1;
            }
            else if (Condominio.TextLength == 3)
            {
                if (Condominio.Text.Substring(2, 1) != ".")
                {
                    Condominio.Text = Condominio.Text.Insert(2, ".");
                    Condominio.SelectionStart = Condominio.TextLength + 1;
                }
            }
        }
        #endregion " MASK CFOP "

        #region " MASK CONTROLE DRM "

        /// <summary>
        /// The ControleDRM mask puts '-' after two digits.
        /// </summary>
        private void ValidaMaskControleDRM(TextBox Controle)

        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                Controle.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (Controle.TextLength == 2)
            {
                // For example, "12" becomes "12-". The TextChanged raised at length 3 finds the
                // dash at index 2 and stops.
                Controle.Text = Controle.Text + "-";
                Controle.SelectionStart = Controle.TextLength + 1;
            }
            else if (Controle.TextLength == 3)
            {
                if (Controle.Text.Substring(2, 1) != "-")
                {
                    Controle.Text = Controle.Text.Insert(2, "-");
                    Controle.SelectionStart = Controle.TextLength + 1;
                }
            }
        }
        #endregion " MASK CONTROLE DRM "

        #region " MASK CBO "

        /// <summary>
        /// The CBO mask gives "dddd.dd", 7 characters.
        /// </summary>
        private void ValidaMaskCBO(TextBox Cbo)

        {
            if (_backspace)
                return;
            if (_Delete == true)
            {
                Cbo.SelectionStart = 0;
                this.ScrollToCaret();
            }
            else if (Cbo.TextLength == 4)
            {
                // For example, "1234" becomes "1234.", and the KeyPress cap stops typing at
                // "1234.56".
                Cbo.Text = Cbo.Text + ".";
                Cbo.SelectionStart = Cbo.TextLength + 1;
            }
            else if (Cbo.TextLength == 5)
            {
                if (Cbo.Text.Substring(4, 1) != ".")
                {
                    Cbo.Text = Cbo.Text.Insert(4, ".");
                    Cbo.SelectionStart = Cbo.TextLength + 1;
                }
            }
        }
        #endregion " MASK CBO "
    }
}
