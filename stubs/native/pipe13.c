/* Stand-in for pipe13.DLL, the pipe-flow engine of 005_Pipe13a: Declare Sub pipe03 Lib "pipe13.DLL"
   (ByRef Kopt As Short, ByRef kopt2 As Short). No hydraulics: it keeps the front end's file protocol. Its files sit in
   the front end's g_path, the pipeflow folder c:/rensavia2013/hydrosft/pipeflow/ below the current folder; the data
   file (*.hgl) keeps the links between runs. Licence answer: not licensed (demo).
   Codes: 0 licence, 2/3/4/5 open a data file (999 not a pipe-flow file), 10 pending link -> 1234.tmp, 99 commit,
   22/23/24 reports (pressure, coupled, gradually varied flow), 31 list links, 33 global edit, 36 insert/change/delete,
   37 one link to pipe.zzz (ksum 0 = control section), 38 save the edited data, 55 WSPG conversion. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define G "c:/rensavia2013/hydrosft/pipeflow/"
#define MAGIC "PIPE13 STAND-IN DATA FILE"
#define MAXR 400
#define MAXF 24
#define MAXL 64

typedef struct { int k; double zn1, zn2, elev, f[MAXF]; } rec;
static const char *kname[] = {"Control Section", "Friction", "Manhole", "Pipe-Bend", "Enlargement", "Junction",
                              "Angle-Point", "Reduction", "Catch Basin", "Transition"};
/* fields after zn1, zn2, Kvar, elev, in the order Frmchange reads them back (control: q, diam, hgl, jopt) */
static const int nf[] = {4, 4, 2, 5, 3, 19, 3, 3, 2, 7};
static rec R[MAXR];
static int nr, units;
static char L[MAXL][512];

static void slashes(char *s) { for (; *s; s++) if (*s == '\\') *s = '/'; }

/* reads up to MAXL lines of a file into L (trimmed, backslashes kept); returns the count or -1 */
static int readl(const char *name) {
  char p[600]; int n = 0; FILE *f;
  strcpy(p, name); slashes(p);
  if (!(f = fopen(p, "r"))) return -1;
  while (n < MAXL && fgets(L[n], sizeof L[n], f)) {
    size_t m = strlen(L[n]);
    while (m && (L[n][m - 1] == '\n' || L[n][m - 1] == '\r' || L[n][m - 1] == ' ')) L[n][--m] = 0;
    memmove(L[n], L[n] + strspn(L[n], " "), strlen(L[n] + strspn(L[n], " ")) + 1);
    n++;
  }
  fclose(f);
  return n;
}

static FILE *out(const char *name) { char p[600]; strcpy(p, name); slashes(p); return fopen(p, "w"); }

static int load(const char *name) {
  char p[600], line[1024]; FILE *f;
  strcpy(p, name); slashes(p);
  nr = 0;
  if (!(f = fopen(p, "r"))) return -1;
  if (!fgets(line, sizeof line, f) || strncmp(line, MAGIC, strlen(MAGIC)) || !fgets(line, sizeof line, f)) { fclose(f); return -1; }
  units = atoi(line);
  while (nr < MAXR && fgets(line, sizeof line, f)) {
    char *s = line, *e; rec *r = &R[nr]; int i;
    memset(r, 0, sizeof *r);
    r->k = (int)strtol(s, &e, 10); if (e == s) continue; s = e;
    r->zn1 = strtod(s, &s); r->zn2 = strtod(s, &s); r->elev = strtod(s, &s);
    for (i = 0; i < MAXF; i++) r->f[i] = strtod(s, &s);
    nr++;
  }
  fclose(f);
  return 0;
}

static void save(const char *name) {
  FILE *f = out(name); int i, j;
  if (!f) return;
  fprintf(f, "%s\n%d\n", MAGIC, units);
  for (i = 0; i < nr; i++) {
    fprintf(f, "%d %.10g %.10g %.10g", R[i].k, R[i].zn1, R[i].zn2, R[i].elev);
    for (j = 0; j < nf[R[i].k]; j++) fprintf(f, " %.10g", R[i].f[j]);
    fprintf(f, "\n");
  }
  fclose(f);
}

static void describe(FILE *f, const rec *r) {
  int j;
  fprintf(f, "%-15s node %g to %g, flowline elevation %g, values:", kname[r->k], r->zn1, r->zn2, r->elev);
  for (j = 0; j < nf[r->k]; j++) fprintf(f, " %g", r->f[j]);
  fprintf(f, "\n");
}

/* the report header and the data file's sections */
static void report(FILE *f, const char *title, const char *file) {
  int i;
  fprintf(f, "PIPE13 STAND-IN ENGINE (no hydraulics computed): %s\nData file: %s\nUnits: %s\n", title, file,
          units ? "metric" : "English");
  for (i = 0; i < nr; i++) { fprintf(f, "%3d ", i); describe(f, &R[i]); }
}

/* 1234.tmp = one line per link, pipe.xyz = work file, units, count, and line 4 < 0 for metric */
static int list(void) {
  FILE *f = out(G "1234.tmp"); int i;
  for (i = 1; i < nr; i++) fprintf(f, "%3d  %-12s %9.2f %9.2f %10.2f\n", i, kname[R[i].k], R[i].zn1, R[i].zn2, R[i].elev);
  fclose(f);
  f = out(G "pipe.xyz");
  fprintf(f, "%spipe.wrk\n%d\n%d\n%d\n", G, units, nr - 1, units ? -1 : 1);
  fclose(f);
  return nr - 1;
}

static void banner(char *ban, const char *file) {
  char *dot;
  strcpy(ban, file); slashes(ban);
  dot = strrchr(ban, '.');
  if (dot && !strchr(dot, '/')) *dot = 0;
  strcat(ban, ".ban");
}

/* reads the record after `first` lines of L (zn1, zn2, Kvar, elev, fields); n = number of lines in L */
static rec fromlines(int first, int n) {
  rec r; int i, k;
  memset(&r, 0, sizeof r);
  r.zn1 = atof(L[first]); r.zn2 = atof(L[first + 1]); r.k = k = atoi(L[first + 2]); r.elev = atof(L[first + 3]);
  if (k < 0 || k > 9) r.k = k = 0;
  for (i = 0; i < nf[k] && first + 4 + i < n; i++) r.f[i] = atof(L[first + 4 + i]);
  return r;
}

void pipe03(short *kopt, short *kopt2) {
  int n, i, k = *kopt;
  FILE *f;
  char file[600], ban[640];

  if (k == 0) { f = out(G "pipe.ZZZ"); fprintf(f, "1\n"); fclose(f); return; } /* 1 = not licensed: demo mode */

  if (k >= 2 && k <= 5) {
    if (readl(G "pipe.xyz") < 1 || load(strcpy(file, L[0])) < 0 || nr < 1) { *kopt2 = 999; return; }
    *kopt2 = 0;
    if (k == 2) {
      banner(ban, file);
      f = out(G "pipe.xyz"); fprintf(f, "%s\n%d\n", ban, readl(ban) >= 3 ? 1 : 0); fclose(f);
    } else if (k == 3) {
      save(G "pipe.wrk");
    } else if (k == 4) {
      rec *r = &R[nr - 1];
      double d = (r->k == 4) ? r->f[2] : (r->k == 5) ? r->f[5] : r->f[1];
      f = out(G "pipe.dna");
      fprintf(f, "%d\n%d\n%g\n%g\n%g\n%g\n%g\n%g\n0\n", units, (int)R[0].f[3], r->zn2, r->elev, r->f[0], d, R[0].f[2], R[0].f[2]);
      fclose(f);
    }
    return;
  }

  if (k == 10) { /* pipefile, units, Kvar, zn1, zn2, Kvar, elev, fields, hgl, egl, test, jopt */
    rec r;
    n = readl(G "pipe.xyz");
    if (n < 11) return;
    memset(&r, 0, sizeof r);
    r.k = atoi(L[2]); r.zn1 = atof(L[3]); r.zn2 = atof(L[4]); r.elev = atof(L[6]);
    if (r.k < 0 || r.k > 9) r.k = 0;
    for (i = 0; i < n - 11 && i < MAXF; i++) r.f[i] = atof(L[7 + i]);
    if (r.k == 5) { memmove(&r.f[17], &r.f[15], 2 * sizeof(double)); r.f[15] = r.f[16] = 0; }
    if (r.k == 0) { r.f[2] = atof(L[n - 4]); r.f[3] = atof(L[n - 1]); }
    f = out(G "pipe.pnd");
    fprintf(f, "%s\n%s\n%s\n%s\n%s\n%d %.10g %.10g %.10g", L[0], L[1], L[n - 4], L[n - 3], L[n - 2], r.k, r.zn1, r.zn2, r.elev);
    for (i = 0; i < nf[r.k]; i++) fprintf(f, " %.10g", r.f[i]);
    fprintf(f, "\n"); fclose(f);
    f = out(G "1234.tmp");
    fprintf(f, "PIPE13 STAND-IN ENGINE (no hydraulics computed)\nData file: %s\n", L[0]);
    describe(f, &r);
    fprintf(f, "Hydraulic grade line %s, energy grade line %s\n", L[n - 4], L[n - 3]);
    fclose(f);
    return;
  }

  if (k == 99) { /* commit the pending record; pipe.dna = hgl, egl, test */
    char line[1024]; rec r;
    if ((n = readl(G "pipe.pnd")) < 6) return;
    strcpy(file, L[0]); strcpy(line, L[5]);
    if (load(file) < 0) { nr = 0; units = atoi(L[1]); }
    f = out(G "pipe.dna"); fprintf(f, "%s\n%s\n%s\n", L[2], L[3], L[4]); fclose(f);
    {
      char *s = line; memset(&r, 0, sizeof r);
      r.k = (int)strtol(s, &s, 10); r.zn1 = strtod(s, &s); r.zn2 = strtod(s, &s); r.elev = strtod(s, &s);
      for (i = 0; i < MAXF; i++) r.f[i] = strtod(s, &s);
    }
    if (r.k == 0) { R[0] = r; if (nr == 0) nr = 1; }
    else if (nr < MAXR) R[nr++] = r;
    save(file);
    remove(G "pipe.pnd");
    return;
  }

  if (k == 22 || k == 23 || k == 24) { /* pipe.xyz = pipefile, iban, xmod [, dycc, uycc] */
    n = readl(G "pipe.xyz");
    if (n < 3 || load(strcpy(file, L[0])) < 0) return;
    if (k == 23 && nr > 1) { *kopt2 = 0; return; } /* links to route: on to the gradually varied flow step */
    if (k == 23) *kopt2 = 1;
    f = out(G "1234.tmp");
    report(f, k == 24 ? "coupled pressure flow and gradually varied flow analysis" : "pressure pipe flow analysis", file);
    if (k == 24 && n >= 5) fprintf(f, "Downstream control depth %s, upstream control depth %s\n", L[3], L[4]);
    if (atoi(L[1]) == 1) {
      banner(ban, file);
      n = readl(ban);
      for (i = 0; i < n && i < 3; i++) fprintf(f, "Banner %d: %s\n", i + 1, L[i]);
    }
    fclose(f);
    return;
  }

  if (k == 31) { if (load(G "pipe.wrk") < 0 || list() <= 0) *kopt2 = 999; return; }

  if (k == 33) { /* pipe.zzz = friction factor for every link that carries one */
    double xn;
    if (readl(G "pipe.zzz") < 1 || load(G "pipe.wrk") < 0) return;
    xn = atof(L[0]); n = 0;
    for (i = 1; i < nr; i++) {
      rec *r = &R[i];
      if (r->k == 1) r->f[3] = xn; else if (r->k == 3) r->f[4] = xn;
      else if (r->k == 5) r->f[13] = r->f[14] = xn; else if (r->k == 9) r->f[4] = r->f[5] = xn;
      else continue;
      n++;
    }
    save(G "pipe.wrk");
    f = out(G "1234.tmp");
    fprintf(f, "Global edit: pipe friction factor set to %g in %d links\n", xn, n);
    report(f, "global editing function", "pipe.wrk");
    fclose(f);
    return;
  }

  if (k == 36) { /* pipe.zzz = kedit, ksum[, zn1, zn2, Kvar, elev, fields] */
    int kedit, ksum;
    n = readl(G "pipe.zzz");
    if (n < 2 || load(G "pipe.wrk") < 0) return;
    kedit = atoi(L[0]); ksum = atoi(L[1]);
    if (ksum < 0 || ksum >= nr) ksum = nr - 1;
    if (kedit == 4 && ksum > 0) { memmove(&R[ksum], &R[ksum + 1], (nr - ksum - 1) * sizeof(rec)); nr--; }
    else if (kedit == 3 && n >= 6) R[ksum] = fromlines(2, n);
    else if ((kedit == 1 || kedit == 2) && n >= 6 && nr < MAXR) {
      int at = kedit == 1 ? ksum : ksum + 1;
      if (at < 1) at = 1;
      memmove(&R[at + 1], &R[at], (nr - at) * sizeof(rec)); nr++;
      R[at] = fromlines(2, n);
    }
    save(G "pipe.wrk");
    if (list() <= 0) *kopt2 = 988;
    return;
  }

  if (k == 37) { /* link ksum (0 = the control section) to pipe.zzz */
    rec *r;
    if (load(G "pipe.wrk") < 0 || *kopt2 < 0 || *kopt2 >= nr) return;
    r = &R[*kopt2];
    f = out(G "pipe.zzz");
    fprintf(f, "%.10g\n%.10g\n%d\n%.10g\n", r->zn1, r->zn2, r->k, r->elev);
    for (i = 0; i < nf[r->k]; i++) fprintf(f, "%.10g\n", r->f[i]);
    if (*kopt2 == 0) fprintf(f, "%d\n", units); /* FrmCont (kko 32) takes the units of the file */
    fclose(f);
    return;
  }

  if (k == 38) { if (readl(G "1234.tmp") >= 1 && load(G "pipe.wrk") == 0) save(strcpy(file, L[0])); return; }

  if (k == 55) { /* pipe.xyz = pipefile, banner lines 1-3, downstream station */
    char wsp[640];
    n = readl(G "pipe.xyz");
    if (n < 5 || load(strcpy(file, L[0])) < 0) return;
    banner(wsp, file); strcpy(wsp + strlen(wsp) - 4, ".wsp");
    f = out(wsp);
    fprintf(f, "T1 %s\nT2 %s\nT3 %s\nSO %s\n", L[1], L[2], L[3], L[4]);
    for (i = 0; i < nr; i++) fprintf(f, "R  %d %g %g %g\n", R[i].k, R[i].zn2, R[i].elev, R[i].f[0]);
    fclose(f);
    f = out(G "1234.tmp");
    report(f, "conversion to WSPG", file);
    fprintf(f, "WSPG file: %s\nBanner: %s / %s / %s\nDownstream station: %s\n", wsp, L[1], L[2], L[3], L[4]);
    fclose(f);
  }
}
