/* Stand-in for SDUH1.DLL, the unit-hydrograph peak-flow engine of 009_SDUH (a plain stand-in: no hydrology).
 * Protocol (009_SDUH FrmUH2.cmmContinue_Click): the front end writes sduh.xyz in the current folder, 8 lines
 * (project id, storm frequency, area, 6-h rainfall, 24-h rainfall, adjusted CN, lag, unit-interval model 1..6),
 * calls SDUH(10, 0), then opens sduh.xyz in WordPad. This stand-in reads the 8 lines and rewrites sduh.xyz as its
 * report: it says it comes from the stand-in engine, runs in demo mode, and lists the inputs it read. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define XYZ "sduh.xyz"

static void chomp(char *s) { s[strcspn(s, "\r\n")] = 0; }

void SDUH(short *kopt, short *kopt2)
{
    static const char *label[8] = {
        "Project Identification", "Storm Frequency (years)", "Drainage Area (square miles)",
        "6-Hour Rainfall (inches)", "24-Hour Rainfall (inches)", "Adjusted Curve Number",
        "Watershed Lag Time (hours)", "Unit-Interval Model"};
    static const int minutes[7] = {0, 5, 10, 15, 20, 30, 60};
    char in[8][256];
    FILE *f;
    int k, m;

    for (k = 0; k < 8; k++) in[k][0] = 0;
    if ((f = fopen(XYZ, "r")) == NULL) return;
    for (k = 0; k < 8 && fgets(in[k], sizeof in[k], f); k++) chomp(in[k]);
    fclose(f);
    if ((f = fopen(XYZ, "w")) == NULL) return;
    fprintf(f, "SDUH1.DLL stand-in engine (no hydrograph computed; demo mode, no licence key)\r\n");
    fprintf(f, "Call options: %d, %d\r\n\r\n", *kopt, *kopt2);
    fprintf(f, "Inputs read from " XYZ ":\r\n");
    for (k = 0; k < 8; k++) fprintf(f, "%-30s %s\r\n", label[k], in[k]);
    m = atoi(in[7]);
    if (m >= 1 && m <= 6) fprintf(f, "%-30s %d minutes\r\n", "Unit Interval", minutes[m]);
    fclose(f);
}
