Option Strict Off
Option Explicit On 
Imports BankStatement2._0.BSHelperModule
Imports System
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.ComponentModel
Imports BankStatement2._0.Constants
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
#End Region
#Region "toolbar click"
#End Region

End Class
