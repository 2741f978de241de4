' Brings in the charting namespace for the DistributionMap window class, which declares no members
' here.
Imports System.Windows.Forms.DataVisualization.Charting
Public Class DistributionMap
End Class
