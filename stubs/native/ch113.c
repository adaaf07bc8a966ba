/* Stand-in for CH113.DLL, the CH1 engine (loss rates, small-area unit hydrograph, routing). It computes no
 * hydrology and has no licence: it always answers demo. Entry CH102(short *kopt, short *kopt2); its files are
 * those of the front end in c:\rensavia2013\hydrosft\ch1\ below the current folder:
 *   kopt 0: writes ch1.zzz whose line 1 is Kauth = 1 (demo).
 *   kopt 1: reads the 209-line ch1.zzz (Kauth, Koption, ProcessValue, UnitsValue, Kvar, D24, Amc, OptFp, then
 *           LossArea/LossAp/LossAmc/LossFp of sub-areas 1-50, Kbanout) and writes the result text 1234.tmp, which
 *           lists the values read. kopt2: 0 loss rate, 98 small-area unit hydrograph, 2/3/4 flow-by basin /
 *           flow-through basin / pipe-flow routing.
 *   kopt 2: reads the saved input named on line 1 of ch1.xyz back into ch1.zzz (line 1 again the demo Kauth);
 *           kopt2 = -999 when that is no CH1 input file (Edit / Execute an existing analysis).
 *   kopt 4: saves ch1.zzz to the file named on line 1 of ch1.xyz (Save Last Input Data); an empty name is ignored. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define DIR "c:/rensavia2013/hydrosft/ch1/"
#define LINES 209

static void chomp(char *s) { s[strcspn(s, "\r\n")] = 0; }

/* Reads a 209-line input file; returns the number of lines read. */
static int readin(const char *name, char v[LINES][64])
{
    FILE *f = fopen(name, "r");
    int n = 0;
    if (f == NULL) return 0;
    while (n < LINES && fgets(v[n], 64, f)) chomp(v[n++]);
    fclose(f);
    return n;
}

static int writeout(const char *name, char v[LINES][64])
{
    FILE *f = fopen(name, "w");
    int k;
    if (f == NULL) return 0;
    for (k = 0; k < LINES; k++) fprintf(f, "%s\r\n", v[k]);
    fclose(f);
    return 1;
}

/* The file named on line 1 of ch1.xyz, backslashes as slashes. */
static int xyzname(char *name)
{
    FILE *f = fopen(DIR "ch1.xyz", "r");
    char *c;
    name[0] = 0;
    if (f == NULL) return 0;
    if (!fgets(name, 512, f)) name[0] = 0;
    fclose(f);
    chomp(name);
    for (c = name; *c; c++) if (*c == '\\') *c = '/';
    return name[0] != 0;
}

static void report(int kopt2)
{
    static const char *job[] = {"Loss rate estimation", "Small-area unit hydrograph", "Flow-by basin routing",
                                "Flow-through basin routing", "Pipe-flow routing"};
    static const char *head[] = {"Kauth", "Koption", "ProcessValue", "UnitsValue", "Kvar", "D24", "Amc", "OptFp"};
    char v[LINES][64];
    FILE *f;
    int k, n = readin(DIR "ch1.zzz", v);
    if ((f = fopen(DIR "1234.tmp", "w")) == NULL) return;
    fprintf(f, "  CH1 STAND-IN ENGINE (demo mode): no hydrology is computed here.\r\n");
    fprintf(f, "  Job: %s (kopt2 = %d)\r\n", job[kopt2 == 98 ? 1 : kopt2 >= 2 && kopt2 <= 4 ? kopt2 : 0], kopt2);
    fprintf(f, "  Input values read from ch1.zzz (%d lines):\r\n", n);
    for (k = 0; k < 8 && k < n; k++) fprintf(f, "  %-13s %s\r\n", head[k], v[k]);
    fprintf(f, "  Row  Area/1st   Ap/2nd     Amc/3rd    Fp/4th\r\n");
    for (k = 0; k < 50 && 8 + 4 * k + 3 < n; k++) {
        if (atof(v[8 + 4 * k]) || atof(v[9 + 4 * k]) || atof(v[10 + 4 * k]) || atof(v[11 + 4 * k]))
            fprintf(f, "  %3d %-10s %-10s %-10s %-10s\r\n", k + 1, v[8 + 4 * k], v[9 + 4 * k], v[10 + 4 * k], v[11 + 4 * k]);
    }
    if (n == LINES) fprintf(f, "  Kbanout       %s\r\n", v[LINES - 1]);
    fclose(f);
}

void CH102(short *kopt, short *kopt2)
{
    char v[LINES][64], name[512];
    FILE *f;

    if (*kopt == 0) {
        if ((f = fopen(DIR "ch1.zzz", "w")) == NULL) return;
        fputs("1\r\n", f);
        fclose(f);
    } else if (*kopt == 1) {
        report(*kopt2);
    } else if (*kopt == 2) {
        if (!xyzname(name) || readin(name, v) != LINES) { *kopt2 = -999; return; }
        strcpy(v[0], "1");
        writeout(DIR "ch1.zzz", v);
    } else if (*kopt == 4) {
        if (xyzname(name) && readin(DIR "ch1.zzz", v) == LINES) writeout(name, v);
    }
}
