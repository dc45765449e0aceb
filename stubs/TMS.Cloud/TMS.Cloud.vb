' Stand-in for the outside library TMS.Cloud (cloud storage). The project's files only import its
' namespaces (TMS.Cloud, TMS.Cloud.WinForms, TMS.Cloud.DAL in frmContracts_V2.vb, BaseFormClean.vb,
' frmSearchVoucher.Properties.vb and UC_Main.vb) and use none of its types, so no type is written here
' (Visual Basic only warns, BC40056, about an Imports it can't resolve). No cloud server is reached.
