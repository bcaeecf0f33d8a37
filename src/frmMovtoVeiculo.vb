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

    ''' <summary>
    ''' Declared WithEvents, so any handler using a Handles clause on this button is attached
    ''' whenever the field is assigned. Friend access lets other code in the same assembly reach the
    ''' control.
    ''' </summary>
    Friend WithEvents Btn_Atualiza_HP As System.Windows.Forms.Button
    ''' <summary>
    ''' Assigning a new instance to this WithEvents field moves any Handles-bound handlers to the
    ''' new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents Cmb_HP_Descricao As System.Windows.Forms.ComboBox
    Friend WithEvents Lbl_HP_Descricao As System.Windows.Forms.Label
    Friend WithEvents Tlp_Info_Complementares As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel


End Class
