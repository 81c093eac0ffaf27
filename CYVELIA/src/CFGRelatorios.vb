' Holds shared drawing resources and state for printed reports: black pens of fixed widths, string
' formats and Arial fonts, plus a page number, line position, message, column index, client table
' and logo. Every member is Shared, so all callers read and change the same values. The two line
' helpers draw onto the Graphics of a PrintPageEventArgs, so they belong inside a PrintPage
' handler; each uses LinhaFina for TpLinha.Fina and LinhaGrossa for any other value.
Option Explicit On

Imports C1.C1PrintDocument

Public Class CFGRelatorios

    ''' <summary>
    ''' Pen widths are in the page units of the Graphics being drawn on; LinhaFina is the same width
    ''' as Linha005, and the helpers below use only LinhaFina and LinhaGrossa.
    ''' </summary>
    Public Shared LinhaFina As New Pen(Color.Black, 0.05)
    Public Shared LinhaGrossa As New Pen(Color.Black, 0.4)
    Public Shared Linha003 As New Pen(Color.Black, 0.03)
    Public Shared Linha004 As New Pen(Color.Black, 0.04)
    Public Shared Linha005 As New Pen(Color.Black, 0.05)
    Public Shared Linha006 As New Pen(Color.Black, 0.06)
    Public Shared Linha007 As New Pen(Color.Black, 0.07)
    Public Shared Linha008 As New Pen(Color.Black, 0.08)
    Public Shared Linha009 As New Pen(Color.Black, 0.09)
    Public Shared Linha010 As New Pen(Color.Black, 0.1)
    Public Shared Linha020 As New Pen(Color.Black, 0.2)
    Public Shared Linha030 As New Pen(Color.Black, 0.3)
    Public Shared Linha040 As New Pen(Color.Black, 0.4)
    Public Shared AlinhaDireita As New StringFormat(StringFormatFlags.DirectionRightToLeft)
    Public Shared AlinhaVertical As New StringFormat(StringFormatFlags.DirectionVertical)

    ''' <summary>
    ''' Iniciar does not reset these, so they keep their values from an earlier print run unless the
    ''' caller resets them.
    ''' </summary>
    Public Shared intNumeroPagina As Integer
    Public Shared intPosicaoLinha As Integer

    Public Shared Fonte5 As New Font("Arial", 5)
    Public Shared Fonte6 As New Font("Arial", 6)
    Public Shared Fonte6B As New Font("Arial", 6, FontStyle.Bold)
    Public Shared Fonte7 As New Font("Arial", 7)
    Public Shared Fonte7B As New Font("Arial", 7, FontStyle.Bold)
    Public Shared Fonte8 As New Font("Arial", 8)
    Public Shared Fonte8B As New Font("Arial", 8, FontStyle.Bold)
    Public Shared Fonte9 As New Font("Arial", 9)
    Public Shared Fonte9B As New Font("Arial", 9, FontStyle.Bold)
    Public Shared Fonte10B As New Font("Arial", 10, FontStyle.Bold)
    Public Shared Fonte12B As New Font("Arial", 12, FontStyle.Bold)
    Public Shared Fonte14B As New Font("Arial", 14, FontStyle.Bold)


    Public Shared Mensagem As String = ""

    Public Shared intCol As Integer = 0
    Public Enum TpLinha
        Grossa
        Fina
    End Enum

    Public Shared dtCliente As DataTable
    Public Shared imgLogo As Image


    Public Shared Sub Iniciar()
        Mensagem = ""
        intCol = 0
    End Sub

    ''' <summary>
    ''' strColunas is a comma-separated list of x positions. For example, "10,50,120" draws three
    ''' lines at x=10, 50 and 120, running from y=intInicio to y=intFim. Each entry goes through
    ''' CInt, so an empty entry from a trailing comma, or a non-numeric one, throws here and is not
    ''' caught.
    ''' </summary>
    Public Shared Sub LinhaVertical(ByVal Linha As TpLinha, ByVal intInicio As Integer, ByVal intFim As Integer, ByVal strColunas As String, ByRef e As System.Drawing.Printing.PrintPageEventArgs)

        ' Desenha linhas verticais em um relatório
        With e.Graphics

            For I As Integer = 0 To strColunas.Split(",").Count - 1
                Dim intColuna As Integer = CInt(strColunas.Split(",").GetValue(I))
                If Linha = TpLinha.Fina Then
                    .DrawLine(LinhaFina, intColuna, intInicio, intColuna, intFim)
                Else
                    .DrawLine(LinhaGrossa, intColuna, intInicio, intColuna, intFim)
                End If

            Next

        End With
    End Sub

    ''' <summary>
    ''' Draws from x=intInicio to x=intFim at height intPosicao. For example, (Fina, 20, 180, 300)
    ''' gives a thin line across y=300.
    ''' </summary>
    Public Shared Sub LinhaHorizontal(ByVal Linha As TpLinha, ByVal intInicio As Integer, ByVal intFim As Integer, ByVal intPosicao As Integer, ByRef e As System.Drawing.Printing.PrintPageEventArgs)
1:

        ' The bare numeric labels inside the Try let Erl report the last label reached before an
        ' exception.
        Try

2:
            With e
3:
                With .Graphics
4:
                    If Linha = TpLinha.Fina Then
5:
                        .DrawLine(LinhaFina, intInicio, intPosicao, intFim, intPosicao)
6:
                    Else
7:
                        .DrawLine(LinhaGrossa, intInicio, intPosicao, intFim, intPosicao)
8:
                    End If
9:
                End With
            End With
        Catch ex As Exception

            ' Desenha linhas horizontais em um relatório
10:
            ' The error is not rethrown. The assembly name, this class name, the method name, the
            ' full exception text and the Erl label go to xError.Show, and the page handler
            ' carries on.
            xError.Show(System.Reflection.Assembly.GetExecutingAssembly.GetName.Name, "CfgRelatorios", System.Reflection.MethodBase.GetCurrentMethod.Name, ex.ToString, Erl.ToString, True)
11:

        End Try

    End Sub

End Class
