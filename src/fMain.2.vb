Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Timers
Imports System.Windows.Forms
Partial Public Class fMain
	Inherits System.Windows.Forms.Form
End Class
