Imports System.Management
Imports System.IO.Ports


Partial Public Class Form_Programmer_GPRS_DalsaTia
    Inherits System.Windows.Forms.Form


End Class
