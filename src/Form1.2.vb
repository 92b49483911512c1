Imports System.IO.Ports
Imports System.Threading
Imports ASCOM.DriverAccess
Imports System.Deployment.Application
Imports System.Threading.Thread
Imports System.Runtime


Partial Class Form1
    Inherits System.Windows.Forms.Form


End Class
