' Holds the state of a partial Windows Forms class: two OLE DB connections, helper objects for
' resizing, colouring, translation and connection handling, display settings, and the
' designer-style buttons, labels and text box it shows. Only fields are declared here, so every
' value starts at its type's default (Nothing, zero or Color.Empty) until assigned.
Option Explicit On

Imports System.Data.OleDb
Imports Utilidades

Namespace Inicio
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSolicitar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Two separate OleDbConnection fields, so each has its own open or closed state and must be
    ''' opened and disposed on its own.
    ''' </summary>
    Private _dbConnection As OleDbConnection
    Private _auxiliaryConnection As OleDbConnection
    Private Resizer As Redimensionar
    Private Colorer As Colorear
    Private Disk As String
    Private Processor As String
    ''' <summary>
    ''' Shadows hides the inherited Integer Width and Height by name, so unqualified Width or Height
    ''' inside the class reads these Double fields and not the form's size; use MyBase.Width or
    ''' Me.Size for the real dimensions.
    ''' </summary>
    Private Shadows Width As Double
    Private Shadows Height As Double
    Private Language As String
    Private DiskProcessor As String
    Private DatabaseName As String
    Private Translator As Idiomas
    ''' <summary>
    ''' Color is a structure, so both colour fields hold Color.Empty rather than Nothing until they
    ''' are set.
    ''' </summary>
    Private BorderColor As System.Drawing.Color
    Private TextColor As System.Drawing.Color
    Private _connectionManager As ConexionBD
    Private Caption As String
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind handlers to these controls, and assigning a new control
    ''' to a field moves those handlers to it automatically.
    ''' </summary>
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents DigitButton4 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents DigitButton1 As System.Windows.Forms.Button
    Friend WithEvents DigitButton2 As System.Windows.Forms.Button
    Friend WithEvents DigitButton3 As System.Windows.Forms.Button
    Friend WithEvents DigitButton7 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents DigitButton0 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents ClearEntryButton As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbladvertencia As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnDiscoClonado As System.Windows.Forms.Button
    Friend WithEvents txtDiscoClonado As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared without WithEvents, so no Handles clause can attach to it; it stays Nothing until a
    ''' TextBox is stored in it.
    ''' </summary>
    Private _lastFocusedTextBox As System.Windows.Forms.TextBox
End Class
End Namespace
