''' <summary>
''' Climate data tables shown by FrmDatiClimatici. The zones are the table filled at start in
''' VbCreaTabelle; regions and provinces are still empty.
''' </summary>
Public Class ClsDatiClimatici
    Friend TabZoneClimatiche As DataTable = VbCreaTabelle.TabZoneClimatiche
    Friend TabRegione As New DataTable("TabRegione")
    Friend TabProvince As New DataTable("TabProvince")
End Class
