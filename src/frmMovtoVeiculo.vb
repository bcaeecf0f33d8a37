Imports System.Data.Common
Imports ADODB
Imports Apoio
Imports Modulos
Imports System.Data.SqlClient
Imports Apoio.ut_biblioteca
Imports Apoio.ut_biblioteca.funcoes_gerais
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GemBox.Spreadsheet
Imports System.Data.OleDb
Imports GemBox
Imports System.Windows.Forms.DataVisualization.Charting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMovtoVeiculo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Btn_Atualiza_HP As System.Windows.Forms.Button
    Friend WithEvents Cmb_HP_Descricao As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_HP_Descricao As System.Windows.Forms.Label
    Friend WithEvents Tlp_Info_Complementares As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' Dim at class level makes these fields Private. One As clause types every name in the list,
    ''' so both are String and start as Nothing.
    ''' </summary>
    Dim istr_mes_ano As String
    ''' <summary>
    ''' Both fields are Date, because the single As clause covers the whole list. Until they are
    ''' assigned, each holds Date.MinValue, not Nothing, so an unset value does not show up as a
    ''' null check.
    ''' </summary>
    Dim idte_fim As Date

End Class
