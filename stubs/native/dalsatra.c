/* Stand-in for DALSATRA.DLL, the authorization-code checker of the suite (it asks a Sentinel hardware key).
 * No key exists here, so it always refuses: every entered code comes back with status 99 and kopt 999.
 * Protocol (001_dalsatra): kopt 1 makes sure the 71-line DALSATRA.ZZZ exists (35 x status/code, then Kban);
 * kopt 2 rewrites it with status 99 for each entered code and 0 for each empty box; kopt 3 does nothing.
 * The file is the one the form reads: c:\rensavia2013\hydrosft\ratscx\DALSATRA.ZZZ below the current folder. */
#include <stdio.h>
#include <string.h>

#define ZZZ "c:/rensavia2013/hydrosft/ratscx/DALSATRA.ZZZ"
#define SLOTS 35

static void chomp(char *s) { s[strcspn(s, "\r\n")] = 0; }

void DALSATRA(short *kopt)
{
    char code[SLOTS][128], line[128], kban[128] = "0";
    FILE *f;
    int k;

    if (*kopt == 1) {
        if ((f = fopen(ZZZ, "r")) != NULL) { fclose(f); return; }
        if ((f = fopen(ZZZ, "w")) == NULL) return;
        for (k = 0; k < SLOTS; k++) fputs("0\r\n\r\n", f);
        fputs("0\r\n", f);
        fclose(f);
    } else if (*kopt == 2) {
        if ((f = fopen(ZZZ, "r")) == NULL) return;
        for (k = 0; k < SLOTS; k++) {
            code[k][0] = 0;
            if (!fgets(line, sizeof line, f) || !fgets(code[k], sizeof code[k], f)) break;
            chomp(code[k]);
        }
        for (; k < SLOTS; k++) code[k][0] = 0;
        if (fgets(kban, sizeof kban, f)) chomp(kban);
        fclose(f);
        if ((f = fopen(ZZZ, "w")) == NULL) return;
        for (k = 0; k < SLOTS; k++) {
            char *c = code[k];
            while (*c == ' ') c++;
            fprintf(f, "%d\r\n%s\r\n", *c ? 99 : 0, code[k]);
        }
        fprintf(f, "%s\r\n", kban);
        fclose(f);
        *kopt = 999;
    }
}
