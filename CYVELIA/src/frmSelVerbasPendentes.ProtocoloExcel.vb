Partial Public Class frmSelVerbasPendentes
    Inherits Form

    ''' <summary>
    ''' Builds the delivery receipt in a new Excel workbook: title merged across A1:I1, headers in
    ''' row 2, one row per entry from row 3 down. Shared: frmSelVerbasPendentesAprovacaoAutomatica
    ''' passes its own list too.
    ''' </summary>
    Public Shared Sub GerarProtocoloExcel(ByVal lstVerbas As C1.Win.C1List.C1List, Optional ByVal intColIndustria As Integer = 15)

1:      Dim pastaExcel As Object
2:
3:
4:      Try

5:          pastaExcel = CreateObject("Excel.Application")

6:          pastaExcel.Workbooks.Add()

7:          With lstVerbas
8:              pastaExcel.Range("A1").Value = "PROTOCOLO DE ENTREGA DAS VERBAS LANÇADAS NO SISTEMA"
9:              pastaExcel.Range("A1:I1").MergeCells = True

10:             pastaExcel.Range("A2").Value = "ID"
11:             pastaExcel.Range("B2").Value = "CÓD."
12:             pastaExcel.Range("C2").Value = "CLIENTE"
13:             pastaExcel.Range("D2").Value = "VL. VENDA"
14:             pastaExcel.Range("E2").Value = "VL. VERBA"
15:             pastaExcel.Range("F2").Value = "INDUSTRIA"
16:             pastaExcel.Range("G2").Value = "RCA"
17:             pastaExcel.Range("H2").Value = "DT.ENT.REAL"
18:             pastaExcel.Range("I2").Value = "ASSINATURA"

19:             Dim rowExcel As Long = 3

20:             If lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.One Then
21:                 For i As Integer = 0 To .ListCount - 1
22:                     .Row = i
23:                     pastaExcel.Range("A" & rowExcel).Value = .Columns(0).Value 'ID
24:                     pastaExcel.Range("B" & rowExcel).Value = .Columns(4).Value
25:                     pastaExcel.Range("C" & rowExcel).Value = UCase(.Columns(5).Value) 'CLIENTE
26:                     pastaExcel.Range("D" & rowExcel).Value = .Columns(6).Value 'VLVENDA
27:                     pastaExcel.Range("E" & rowExcel).Value = .Columns(7).Value
28:                     pastaExcel.Range("F" & rowExcel).Value = UCase(.Columns(intColIndustria).Value)
29:                     pastaExcel.Range("G" & rowExcel).Value = .Columns(2).Value 'RCA
30:                     pastaExcel.Range("H" & rowExcel).Value = Date.Now.ToShortDateString 'DT.ENT.REAL
31:                     pastaExcel.Range("I" & rowExcel).Value = "" 'ASSINATURA
32:                     rowExcel += 1
33:                 Next

34:             ElseIf lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox Then
35:                 For i As Integer = 0 To .SelectedIndices.Count - 1
36:                     .Row = i
37:                     .Row = .SelectedIndices(i)
38:                     pastaExcel.Range("A" & rowExcel).Value = .Columns(0).Value 'ID
39:                     pastaExcel.Range("B" & rowExcel).Value = .Columns(4).Value
40:                     pastaExcel.Range("C" & rowExcel).Value = UCase(.Columns(5).Value) 'CLIENTE
41:                     pastaExcel.Range("D" & rowExcel).Value = .Columns(6).Value 'VLVENDA
42:                     pastaExcel.Range("E" & rowExcel).Value = .Columns(7).Value
43:                     pastaExcel.Range("F" & rowExcel).Value = UCase(.Columns(intColIndustria).Value)
44:                     pastaExcel.Range("G" & rowExcel).Value = .Columns(2).Value 'RCA
45:                     pastaExcel.Range("H" & rowExcel).Value = Date.Now.ToShortDateString 'DT.ENT.REAL
46:                     pastaExcel.Range("I" & rowExcel).Value = "" 'ASSINATURA
47:                     rowExcel += 1
48:                 Next

49:             End If

50:             pastaExcel.Range("A1:I" & rowExcel - 1).Font.Name = "Calibri"
51:             pastaExcel.Range("A1:I" & rowExcel - 1).Font.Size = 10

52:             pastaExcel.Range("A2:I2").Font.Bold = True
53:             pastaExcel.Range("A2:I2").horizontalAlignment = Excel.Constants.xlCenter

54:             pastaExcel.range("A:I").EntireColumn.AutoFit()

55:             With pastaExcel.Range("A1:I" & rowExcel - 1)

56:                 With .Borders(Excel.XlBordersIndex.xlEdgeLeft)
57:                     .LineStyle = Excel.XlLineStyle.xlDouble
58:                     .ColorIndex = 0
59:                     .TintAndShade = 0
60:                     .Weight = Excel.XlBorderWeight.xlThin
61:                 End With

62:                 With .Borders(Excel.XlBordersIndex.xlEdgeTop)
63:                     .LineStyle = Excel.XlLineStyle.xlContinuous
64:                     .ColorIndex = 0
65:                     .TintAndShade = 0
66:                     .Weight = Excel.XlBorderWeight.xlThin
67:                 End With

68:                 With .Borders(Excel.XlBordersIndex.xlEdgeBottom)
69:                     .LineStyle = Excel.XlLineStyle.xlContinuous
70:                     .ColorIndex = 0
71:                     .TintAndShade = 0
72:                     .Weight = Excel.XlBorderWeight.xlThin
73:                 End With

74:                 With .Borders(Excel.XlBordersIndex.xlEdgeRight)
75:                     .LineStyle = Excel.XlLineStyle.xlContinuous
76:                     .ColorIndex = 0
77:                     .TintAndShade = 0
78:                     .Weight = Excel.XlBorderWeight.xlThin
79:                 End With

80:                 With .Borders(Excel.XlBordersIndex.xlInsideVertical)
81:                     .LineStyle = Excel.XlLineStyle.xlContinuous
82:                     .ColorIndex = 0
83:                     .TintAndShade = 0
84:                     .Weight = Excel.XlBorderWeight.xlThin
85:                 End With

86:                 With .Borders(Excel.XlBordersIndex.xlInsideHorizontal)
87:                     .LineStyle = Excel.XlLineStyle.xlContinuous
88:                     .ColorIndex = 0
89:                     .TintAndShade = 0
90:                     .Weight = Excel.XlBorderWeight.xlThin
91:                 End With

92:             End With

            End With

93:         xMsgBox.Show("Arquivo Gerado Com Sucesso!", xMsgBox.Contexto.OK, "Atenção!", xMsgBox.Foco.Botao1, "", "", "", "", xMsgBox.Formato.Erro)

94:         pastaExcel.Visible = True

95:     Catch ex As Exception
            ' Excel was started hidden, so without Quit it would keep running after a failure.
            If pastaExcel IsNot Nothing Then
                ' Turning off alerts lets Quit close Excel without a prompt to save the half-built
                ' workbook.
                pastaExcel.DisplayAlerts = False
                pastaExcel.Quit()
            End If
96:         xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, lstVerbas.FindForm().Name, Reflection.MethodBase.GetCurrentMethod().Name, ex.Message.ToString, Erl.ToString, True)
97:     End Try

    End Sub

End Class
