/* Stand-in for fld13.dll, the FLOODSCx flood-routing engine of 006_Flood13a (FLD03). */
void FLD03(short *kopt, short *kopt2) { (void)kopt; (void)kopt2; }
