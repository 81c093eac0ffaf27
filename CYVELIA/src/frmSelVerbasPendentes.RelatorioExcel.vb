Partial Public Class frmSelVerbasPendentes
    Inherits System.Windows.Forms.Form

#Region "Methods"
  ''' <summary>
  ''' Builds an unsaved workbook in a new late-bound Excel instance, with a merged title in row 1,
  ''' headers in row 2 and data from row 3, then shows Excel to the user. Excel must be installed
  ''' for CreateObject to succeed.
  ''' </summary>
  Public Sub GerarRelatorioExcel()
1: Dim eApp
2: Dim lst As C1.Win.C1List.C1List
3: Dim iRow As Long
4: Try
5:   eApp = CreateObject("Excel.Application") 'Cria o objeto Excel
6:   eApp.Workbooks.Add 'Adiciona uma nova pasta de trabalho      
7:   lst = lstVerbas

8:   eApp.Range("A1").Value = "RELATÓRIO DE VERBAS PARA APROVAÇÃO"
9:   eApp.Range("A1:L1").MergeCells = True

10:  eApp.Range("A2").Value = "ID"
11:  eApp.Range("B2").Value = "SUP"
12:  eApp.Range("C2").Value = "RCA"
13:  eApp.Range("D2").Value = "CODCLI"
14:  eApp.Range("E2").Value = "RAZAO"
15:  eApp.Range("F2").Value = "TIPO"
16:  eApp.Range("G2").Value = "INDUSTRIA"
17:  eApp.Range("H2").Value = "PEDIDOS"

18:  eApp.Range("I2").Value = "VL.VENDA"
19:  eApp.Range("J2").Value = "VL.VERBA"
20:  eApp.Range("K2").Value = "%"
21:  eApp.Range("L2").Value = "NEGOCIAÇÃO"

22:  iRow = 3

23:  If lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.One Then

24:    For iR As Integer = 0 To lst.ListCount - 1

25:      lst.Row = iR

26:      eApp.Range("A" & iRow).Value = lst.Columns(0).Value
27:      eApp.Range("B" & iRow).Value = lst.Columns(1).Value
28:      eApp.Range("C" & iRow).Value = UCase(lst.Columns(2).Value)
29:      eApp.Range("D" & iRow).Value = lst.Columns(4).Value
30:      eApp.Range("E" & iRow).Value = lst.Columns(5).Value
31:      eApp.Range("F" & iRow).Value = UCase(lst.Columns(3).Value)
32:      eApp.Range("G" & iRow).Value = lst.Columns(15).Value
33:      eApp.Range("H" & iRow).Value = lst.Columns(17).Value

34:      eApp.Range("I" & iRow).Value = FormatNumber(lst.Columns(6).Value, 2, TriState.True, , TriState.True)
35:      eApp.Range("J" & iRow).Value = FormatNumber(lst.Columns(7).Value, 2, TriState.True, , TriState.True)
36:      eApp.Range("K" & iRow).Value = lst.Columns(13).Value
37:      eApp.Range("L" & iRow).Value = lst.Columns(16).Value

38:      iRow += 1

39:    Next

40:  ElseIf lstVerbas.SelectionMode = C1.Win.C1List.SelectionModeEnum.CheckBox Then

41:    For iR As Integer = 0 To lst.SelectedIndices.Count - 1

42:      lst.Row = lst.SelectedIndices(iR)

43:      eApp.Range("A" & iRow).Value = lst.Columns(0).Value
44:      eApp.Range("B" & iRow).Value = lst.Columns(1).Value
45:      eApp.Range("C" & iRow).Value = UCase(lst.Columns(2).Value)
46:      eApp.Range("D" & iRow).Value = lst.Columns(4).Value
47:      eApp.Range("E" & iRow).Value = lst.Columns(5).Value
48:      eApp.Range("F" & iRow).Value = UCase(lst.Columns(3).Value)
49:      eApp.Range("G" & iRow).Value = lst.Columns(15).Value
50:      eApp.Range("H" & iRow).Value = lst.Columns(17).Value

51:      eApp.Range("I" & iRow).Value = lst.Columns(6).Value
52:      eApp.Range("J" & iRow).Value = lst.Columns(7).Value
53:      eApp.Range("K" & iRow).Value = lst.Columns(13).Value
54:      eApp.Range("L" & iRow).Value = lst.Columns(16).Value

55:      iRow += 1

56:    Next

57:  End If

58:  eApp.Range("A1:L" & CStr(iRow - 1)).Font.Name = "Calibri"
59:  eApp.Range("A1:L" & CStr(iRow - 1)).Font.Size = 10

60:  eApp.Range("A2:L2").Font.Bold = True
61:  eApp.Range("A2:L2").horizontalAlignment = Excel.Constants.xlCenter

62:  eApp.range("A:L").EntireColumn.AutoFit

63:  With eApp.Range("A1:L" & CStr(iRow - 1))
64:    With .Borders(Excel.XlBordersIndex.xlEdgeLeft)
65:      .LineStyle = Excel.XlLineStyle.xlDouble
66:      .ColorIndex = 0
67:      .TintAndShade = 0
68:      .Weight = Excel.XlBorderWeight.xlThin
69:    End With

70:    With .Borders(Excel.XlBordersIndex.xlEdgeTop)
71:      .LineStyle = Excel.XlLineStyle.xlContinuous
72:      .ColorIndex = 0
73:      .TintAndShade = 0
74:      .Weight = Excel.XlBorderWeight.xlThin
75:    End With

76:    With .Borders(Excel.XlBordersIndex.xlEdgeBottom)
77:      .LineStyle = Excel.XlLineStyle.xlContinuous
78:      .ColorIndex = 0
79:      .TintAndShade = 0
80:      .Weight = Excel.XlBorderWeight.xlThin
81:    End With

82:    With .Borders(Excel.XlBordersIndex.xlEdgeRight)
83:      .LineStyle = Excel.XlLineStyle.xlContinuous
84:      .ColorIndex = 0
85:      .TintAndShade = 0
86:      .Weight = Excel.XlBorderWeight.xlThin
87:    End With

88:    With .Borders(Excel.XlBordersIndex.xlInsideVertical)
89:      .LineStyle = Excel.XlLineStyle.xlContinuous
90:      .ColorIndex = 0
91:      .TintAndShade = 0
92:      .Weight = Excel.XlBorderWeight.xlThin
93:    End With

94:    With .Borders(Excel.XlBordersIndex.xlInsideHorizontal)
95:      .LineStyle = Excel.XlLineStyle.xlContinuous
96:      .ColorIndex = 0
97:      .TintAndShade = 0
98:      .Weight = Excel.XlBorderWeight.xlThin
99:    End With
100: End With

101: xMsgBox.Show("Arquivo Gerado Com Sucesso!", _
              xMsgBox.Contexto.OK, _
              "Atenção!", _
              xMsgBox.Foco.Botao1, _
              "", "", "", "", xMsgBox.Formato.Erro)

102: eApp.Visible = True 'Torna visivel o arquivo do Excel em execução

103: Catch ex As Exception
       ' On failure the hidden Excel instance is closed so it does not keep running.
       If eApp IsNot Nothing Then
         ' Turning off alerts stops a save prompt for the half-built workbook when Quit runs.
         eApp.DisplayAlerts = False
         eApp.Quit()
       End If
104:   xError.Show(Reflection.Assembly.GetExecutingAssembly().GetName().Name, _
              Me.Name, _
              System.Reflection.MethodBase.GetCurrentMethod().Name, _
              ex.Message.ToString, _
              Erl.ToString, _
              True)
105: End Try
  End Sub
#End Region

End Class
