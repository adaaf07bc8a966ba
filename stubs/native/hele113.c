/* Stand-in for HELE113.DLL, the hydraulic-elements engine of 007_HELE113 (no hydraulics here).
 * Protocol: HELE102(kopt, kopt2), both by reference. kopt 0 writes the 30-line hand-off HELE1.ZZZ that the main form
 * reads at start: line 1 Kauth, the licence answer, is 1 (not licensed: the program runs in its demo mode), line 2
 * Koption 0, lines 3-29 zero, line 30 Kauth again. kopt 1 reads the HELE1.ZZZ the front end wrote and writes the
 * result text 1234.tmp: that it comes from the stand-in engine, the process, and every value it read. kopt 3 (first
 * accepted result) appends a report header to hele1.tmp and leaves 1234.tmp in place. The folder is the front end's
 * g_strHele1Path, c:\rensavia2013\hydrosft\hele1\ below the current folder. */
#include <stdio.h>
#include <stdlib.h>

#define DIR "c:/rensavia2013/hydrosft/hele1/"
#define LINES 30

static const char *names[LINES] = {"Kauth", "Koption", "ProcessValue", "UnitsValue", "Kvar", "ChannelDepth",
    "ChannelZ1", "ChannelZ2", "ChannelBase", "ChannelSlope", "ChannelQ", "ChannelMannings", "StXwidth", "StCurb",
    "StGutter", "StXlip", "StGhike", "StIwidth", "Ang3", "QQ4", "D4", "Xn4", "S4", "Fl4", "Ang4", "D2", "Xn2", "S2",
    "Fl2", "Kauth"};
static const char *processes[13] = {"none", "non-pressure rectangular channel", "non-pressure trapezoidal channel",
    "non-pressure V channel", "non-pressure pipe", "street flow", "pipe junction",
    "gradually-varied flow, rectangular channel", "gradually-varied flow, trapezoidal channel",
    "gradually-varied flow, V channel", "gradually-varied flow, pipe", "catch basin, sump", "catch basin, flow-by"};

void HELE102(short *kopt, short *kopt2)
{
    double v[LINES] = {0};
    char line[128];
    FILE *f, *o;
    int k, p;

    if (*kopt == 0) {
        if ((f = fopen(DIR "HELE1.ZZZ", "w")) == NULL) return;
        for (k = 0; k < LINES; k++) fputs(k == 0 || k == LINES - 1 ? "1\r\n" : "0\r\n", f);
        fclose(f);
    } else if (*kopt == 1) {
        if ((f = fopen(DIR "HELE1.ZZZ", "r")) == NULL) return;
        for (k = 0; k < LINES && fgets(line, sizeof line, f); k++) v[k] = atof(line);
        fclose(f);
        if ((o = fopen(DIR "1234.tmp", "w")) == NULL) return;
        p = (int)v[2];
        fprintf(o, "  HELE113 stand-in engine: no hydraulic computation, inputs echoed.\r\n");
        fprintf(o, "  Process %d: %s, %s units%s\r\n", p, p >= 0 && p <= 12 ? processes[p] : "unknown",
                v[3] == 1 ? "metric" : "imperial", v[0] != 0 ? " (DEMO)" : "");
        fprintf(o, "  Values read from HELE1.ZZZ:\r\n");
        for (k = 0; k < LINES; k++) fprintf(o, "  %2d %-16s %g\r\n", k + 1, names[k], v[k]);
        fclose(o);
    } else if (*kopt == 3) {
        if ((o = fopen(DIR "hele1.tmp", "a")) == NULL) return;
        fprintf(o, "  HYDRAULIC ELEMENTS I - report from the HELE113 stand-in engine (demo)\r\n");
        fclose(o);
    }
    *kopt2 = 0;
}
