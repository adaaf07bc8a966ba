/* Stand-in for fld13.dll, the FLOODSCx flood-routing engine of 006_Flood13a:
 * void FLD03(short *kopt, short *kopt2). No hydraulics: it keeps the callers' file protocol (files in the install
 * folder c:\rensavia2013\hydrosft\floodx\ below the current folder, as the front end's g_path names it), keeps the
 * model file's control record and links so that edit lists and changes them, returns the status codes the callers
 * test, answers "not licensed" (demo) for every module, and writes reports that say they come from the stand-in
 * engine and list the input values read. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

#define G "c:/rensavia2013/hydrosft/floodx/"
#define GWIN "c:\\rensavia2013\\hydrosft\\floodx\\"
#define MAXL 4096
#define MAXLINK 400
#define HEAD "FLOODSCX MODEL (fld13 stand-in engine)"

typedef struct { int n; char **v; } rec;
static rec ctl, lnk[MAXLINK];
static int nlnk;

static char *dup(const char *s) { char *d = malloc(strlen(s) + 1); strcpy(d, s); return d; }
static void unix_path(char *p) { for (; *p; p++) if (*p == '\\') *p = '/'; }
static void trim(char *s) {
  size_t n = strlen(s), i = 0;
  while (n && (s[n - 1] == '\n' || s[n - 1] == '\r' || s[n - 1] == ' ')) s[--n] = 0;
  while (s[i] == ' ') i++;
  memmove(s, s + i, n - i + 1);
}
static int read_rec(const char *path, rec *r) {      /* every line of a file, trimmed */
  char p[MAXL], b[MAXL]; FILE *f;
  strcpy(p, path); unix_path(p);
  r->n = 0; r->v = NULL;
  if (!(f = fopen(p, "r"))) return 0;
  while (fgets(b, sizeof b, f)) { trim(b); r->v = realloc(r->v, sizeof(char *) * (r->n + 1)); r->v[r->n++] = dup(b); }
  fclose(f);
  return 1;
}
static void free_rec(rec *r) { for (int i = 0; i < r->n; i++) free(r->v[i]); free(r->v); r->n = 0; r->v = NULL; }
static rec sub_rec(rec *r, int from) {               /* a copy of lines from..end */
  rec s = {0, NULL};
  for (int i = from; i < r->n; i++) { s.v = realloc(s.v, sizeof(char *) * (s.n + 1)); s.v[s.n++] = dup(r->v[i]); }
  return s;
}
static double num(rec *r, int i) { return i < r->n ? atof(r->v[i]) : 0; }
static FILE *out(const char *name) { char p[MAXL]; snprintf(p, sizeof p, G "%s", name); return fopen(p, "w"); }

/* the current model file: named on line 1 of fld03.xyz by the calls that have it, remembered in fld13.cur */
static char model[MAXL];
static void set_model(const char *m) { FILE *f = out("fld13.cur"); strcpy(model, m); if (f) { fprintf(f, "%s\n", m); fclose(f); } }
static void get_model(void) { rec r; if (read_rec(G "fld13.cur", &r) && r.n) strcpy(model, r.v[0]); free_rec(&r); }

static void clear_model(void) { free_rec(&ctl); for (int i = 0; i < nlnk; i++) free_rec(&lnk[i]); nlnk = 0; }
static int load_model(void) {                        /* 1 = a model file of this engine */
  rec r; int i = 2;
  clear_model();
  if (!read_rec(model, &r)) return 0;
  if (r.n < 13 || strcmp(r.v[0], HEAD) != 0) { free_rec(&r); return 0; }
  ctl.n = 11; ctl.v = malloc(sizeof(char *) * 11);
  for (int k = 0; k < 11; k++) ctl.v[k] = dup(r.v[i + k]);
  i += 11;
  while (i < r.n && nlnk < MAXLINK && strncmp(r.v[i], "LINK ", 5) == 0) {
    int n = atoi(r.v[i] + 5); rec *l = &lnk[nlnk++];
    l->n = 0; l->v = malloc(sizeof(char *) * (n + 1));
    for (i++; l->n < n && i < r.n; i++) l->v[l->n++] = dup(r.v[i]);
  }
  free_rec(&r);
  return 1;
}
static void save_model(const char *path) {
  char p[MAXL]; FILE *f;
  strcpy(p, path); unix_path(p);
  if (!(f = fopen(p, "w"))) return;
  fprintf(f, "%s\nCONTROL\n", HEAD);
  for (int k = 0; k < 11; k++) fprintf(f, "%s\n", k < ctl.n ? ctl.v[k] : "0");
  for (int i = 0; i < nlnk; i++) {
    fprintf(f, "LINK %d\n", lnk[i].n);
    for (int k = 0; k < lnk[i].n; k++) fprintf(f, "%s\n", lnk[i].v[k]);
  }
  fclose(f);
}

/* a link record is zn1, zn2, kvar, fields...; the streams it changes */
static int kvar_of(rec *l) { return (int)num(l, 2); }
static int streams(rec *l, int s[2]) {
  int k = kvar_of(l), n = 0;
  if (k == 6 || k == 11 || k == 103) return 0;              /* zero, view, write to .dna: no new hydrograph */
  if (k == 1) s[n++] = (int)num(l, 3 + 30);                 /* xna is the 31st value of the subarea record */
  else if (k == 10) s[n++] = (int)num(l, 3 + 203);          /* xna + area/10000 ends the user hydrograph */
  else if (k == 7 || k == 102) s[n++] = (int)num(l, 4);     /* add: xnb receives; read-and-add: xna after dnafile */
  else { s[n++] = (int)num(l, 3); if (k == 2 || k == 8) s[n++] = (int)num(l, 4); }
  return n;
}
static const char *kname(int k) {
  if (k == 1) return "SUBAREA HYDROGRAPH"; if (k == 2) return "FLOWBY BASIN ROUTING";
  if (k > 29 && k < 40) return "FLOW-THROUGH BASIN ROUTING"; if (k == 4) return "PIPE FLOW ROUTING";
  if (k > 50 && k < 60) return "OPEN CHANNEL FLOW ROUTING"; if (k == 6) return "ZERO A STREAM";
  if (k == 7) return "ADD STREAM TO STREAM"; if (k == 8) return "TRANSFER PORTION OF A STREAM";
  if (k == 9) return "ADVANCE STREAM HYDROGRAPH"; if (k == 10) return "USER-ENTERED HYDROGRAPH";
  if (k == 11) return "VIEW STREAM HYDROGRAPH"; if (k == 102) return "ADD HYDROGRAPH FROM .DNA FILE";
  if (k == 103) return "WRITE STREAM TO .DNA FILE"; return "PROCESS";
}
static void head(FILE *f, int opt) {
  fprintf(f, "FLOODSCx results from the fld13.dll STAND-IN ENGINE (no hydraulics computed), option %d\n", opt);
  fprintf(f, "Model file: %s\n", model);
}
static void list_inputs(FILE *f, const char *from, rec *r, int first) {
  fprintf(f, "Input values read from %s:\n", from);
  for (int i = first; i < r->n; i++) fprintf(f, "  %3d: %s\n", i + 1 - first, r->v[i]);
}
static void link_list(void) {                        /* 1234.tmp = one line per link, as frmeditorw lists them */
  FILE *f = out("1234.tmp");
  if (!f) return;
  for (int i = 0; i < nlnk; i++)
    fprintf(f, "%10.2f %10.2f %6d   %s\n", num(&lnk[i], 0), num(&lnk[i], 1), kvar_of(&lnk[i]), kname(kvar_of(&lnk[i])));
  fclose(f);
}
static void model_report(int opt, const char *title, rec *in) {
  FILE *f = out("1234.tmp");
  if (!f) return;
  head(f, opt);
  fprintf(f, "%s\n", title);
  if (in) list_inputs(f, "the front end's control file", in, 0);
  fprintf(f, "Model control record:");
  for (int k = 0; k < ctl.n; k++) fprintf(f, " %s", ctl.v[k]);
  fprintf(f, "\nProcess links (%d):\n", nlnk);
  for (int i = 0; i < nlnk; i++) {
    fprintf(f, "  link %d: node %s to node %s, code %d %s; values:", i + 1, lnk[i].v[0], lnk[i].n > 1 ? lnk[i].v[1] : "", kvar_of(&lnk[i]), kname(kvar_of(&lnk[i])));
    for (int k = 3; k < lnk[i].n && k < 13; k++) fprintf(f, " %s", lnk[i].v[k]);
    fprintf(f, "%s\n", lnk[i].n > 13 ? " ..." : "");
  }
  fclose(f);
}
static void xdt_name(char *p) { snprintf(p, MAXL, "%s.xdt", model); }

void FLD03(short *kopt, short *kopt2) {
  int opt = *kopt;
  rec x = {0, NULL};
  char p[MAXL];
  FILE *f;

  if (opt == 0) {                                    /* licence: not licensed (demo) for every module */
    if ((f = out("FLD03.ZZZ"))) { for (int i = 0; i < 20; i++) fprintf(f, "0\n"); fclose(f); }
    *kopt2 = 0;
    return;
  }
  if (opt == 1 || opt == 32) {                       /* new model / edited model control: fld03.xyz, 12 lines */
    read_rec(G "fld03.xyz", &x);
    if (x.n < 12) { free_rec(&x); return; }
    set_model(x.v[0]);
    if (opt == 1) clear_model(); else load_model();
    free_rec(&ctl);
    ctl = sub_rec(&x, 1);
    save_model(model);
    free_rec(&x);
    *kopt2 = 0;
    return;
  }
  if ((opt >= 2 && opt <= 6) || opt == 22 || opt == 55 || opt == 66 || opt == 10) {
    read_rec(G "fld03.xyz", &x);
    if (x.n) set_model(x.v[0]);
  } else get_model();

  if (opt >= 2 && opt <= 6) {                        /* checks of the chosen file */
    if (!load_model()) { *kopt2 = -999; free_rec(&x); return; }
    if (nlnk >= MAXLINK) { *kopt2 = 777; free_rec(&x); return; }
    *kopt2 = 0;
    if (opt == 2) {                                  /* banner file and whether it exists */
      FILE *b = fopen(G "fldbanr.dat", "r");
      if ((f = out("fld03.xyz"))) { fprintf(f, "%sfldbanr.dat\n%d\n", GWIN, b ? 1 : 0); fclose(f); }
      if (b) fclose(b);
      xdt_name(p); unix_path(p);
      if ((b = fopen(p, "r"))) { fclose(b); *kopt2 = 41; }
    }
    if (opt == 3 || opt == 4) {                      /* fld03.dna: kkuh, units, irain, iday, ishape, jcom, isub, kadj, zn11, istream(1..5) */
      int is[6] = {0}, s[2];
      double zn11 = 0;
      for (int i = 0; i < nlnk; i++) {
        int n = streams(&lnk[i], s), k = kvar_of(&lnk[i]);
        for (int j = 0; j < n; j++) if (s[j] >= 1 && s[j] <= 5) is[s[j]] = 1;
        if (k == 6 && (int)num(&lnk[i], 3) >= 1 && (int)num(&lnk[i], 3) <= 5) is[(int)num(&lnk[i], 3)] = 0;
        zn11 = num(&lnk[i], 1);
      }
      if ((f = out("fld03.dna"))) {
        double a = num(&ctl, 8), b = num(&ctl, 9), c = num(&ctl, 10);
        fprintf(f, "%d\n%d\n1\n%d\n%d\n%d\n%d\n%d\n%g\n", (int)num(&ctl, 1), (int)num(&ctl, 3), (int)a, (int)b,
                (int)(b * 10 + 0.5) % 10, (int)(c * 10 + 0.5) % 10, (int)(a * 10 + 0.5) % 10, zn11);
        for (int j = 1; j <= 5; j++) fprintf(f, "%d\n", is[j]);
        fclose(f);
      }
      if (opt == 3 && (f = out("fld03.xyz"))) {      /* the control record as FrmCont reads it for editing */
        for (int k = 0; k < ctl.n; k++) fprintf(f, "%s\n", ctl.v[k]);
        fclose(f);
      }
    }
  } else if (opt == 10) {                            /* a new process link: pending until accepted (99) */
    rec l = sub_rec(&x, 2);
    int s[2], n = streams(&l, s);
    load_model();
    if ((f = out("fld03.pnd"))) { for (int k = 0; k < l.n; k++) fprintf(f, "%s\n", l.v[k]); fclose(f); }
    for (int j = 0; j < n; j++) if (s[j] >= 1 && s[j] <= 5) {
      char nm[32]; snprintf(nm, sizeof nm, "fld030%d.zzz", s[j]);
      if ((f = out(nm))) { fprintf(f, "stand-in hydrograph of stream %d\n", s[j]); fclose(f); }
    }
    if (kvar_of(&l) == 103 && l.n > 3) {             /* write the stream to the .dna file */
      strcpy(p, l.v[3]); unix_path(p);
      if ((f = fopen(p, "w"))) { fprintf(f, "stand-in hydrograph of stream %d (fld13 stand-in engine)\n", (int)num(&l, 4)); fclose(f); }
    }
    if ((f = out("1234.tmp"))) {
      head(f, 10);
      fprintf(f, "Link %d: node %s to node %s, process %d %s\n", nlnk + 1, l.n ? l.v[0] : "", l.n > 1 ? l.v[1] : "", kvar_of(&l), kname(kvar_of(&l)));
      list_inputs(f, "fld03.xyz", &x, 2);
      fclose(f);
    }
    free_rec(&l);
  } else if (opt == 99) {                            /* accepted: the pending link joins the model */
    rec l;
    if (load_model() && read_rec(G "fld03.pnd", &l)) {
      if (nlnk < MAXLINK) lnk[nlnk++] = l; else free_rec(&l);
      save_model(model);
      remove(G "fld03.pnd");
    }
  } else if (opt == 36) {                            /* link editor: fld03.zzz = kedit, ksum [, link] */
    int kedit, ks;
    read_rec(G "fld03.zzz", &x);
    load_model();
    kedit = (int)num(&x, 0); ks = (int)num(&x, 1);
    *kopt2 = 0;
    if (ks < 1 || ks > nlnk) { if (kedit == 4 || kedit == 3) *kopt2 = 988; }
    else if (kedit == 4) { free_rec(&lnk[ks - 1]); memmove(&lnk[ks - 1], &lnk[ks], sizeof(rec) * (nlnk - ks)); nlnk--; }
    else if (kedit == 3) { free_rec(&lnk[ks - 1]); lnk[ks - 1] = sub_rec(&x, 2); }
    else if ((kedit == 1 || kedit == 2) && nlnk < MAXLINK) {
      int at = kedit == 1 ? ks - 1 : ks;
      memmove(&lnk[at + 1], &lnk[at], sizeof(rec) * (nlnk - at));
      lnk[at] = sub_rec(&x, 2); nlnk++;
    }
    if (*kopt2 == 0) save_model(model);
    if (nlnk == 0 && kedit == 4) *kopt2 = 988;
    link_list();
  } else if (opt == 37) {                            /* one link back for Frmchange: zn1, zn2, kvar, fields */
    load_model();
    if ((f = out("fld03.zzz"))) {
      int ks = *kopt2;
      if (ks >= 1 && ks <= nlnk) for (int k = 0; k < lnk[ks - 1].n; k++) fprintf(f, "%s\n", lnk[ks - 1].v[k]);
      fprintf(f, "0\n0\n0\n");                       /* uintj, ixk, xkosum: engine values */
      fclose(f);
    }
  } else if (opt == 31) {                            /* link list */
    load_model();
    *kopt2 = nlnk ? 0 : 999;
    if (nlnk) link_list();
  } else if (opt == 22) {                            /* execute: report, with the banner when asked */
    load_model();
    model_report(22, *kopt2 == 42 ? "Standard report with the depth-area factor table by link" : "Standard report", &x);
    if ((int)num(&x, 1) == 1) {
      rec b;
      if (read_rec(G "fldbanr.dat", &b) && (f = fopen(G "1234.tmp", "a"))) {
        fprintf(f, "Banner:\n");
        for (int i = 0; i < b.n; i++) fprintf(f, "  %s\n", b.v[i]);
        fclose(f);
      }
      free_rec(&b);
    }
  } else if (opt == 33) {                            /* global changes: fld03.zzz = 1 xold xnew / 2 tp1..tp6 / 3 area */
    read_rec(G "fld03.zzz", &x);
    load_model();
    int t = (int)num(&x, 0);
    model_report(33, t == 1 ? "Global basin factor change" : t == 2 ? "Global depth-area factor change" :
                 "Global depth-area factors via total catchment area", &x);
  } else if (opt == 38) {                            /* save the model under the name in 1234.tmp */
    read_rec(G "1234.tmp", &x);
    if (load_model() && x.n) { save_model(x.v[0]); set_model(x.v[0]); }
    remove(G "1234.tmp");
  } else if (opt == 41) {                            /* depth-area factor table by link */
    load_model();
    *kopt2 = 0;
    if (!nlnk) *kopt2 = 999;
    else if (nlnk > 20) *kopt2 = 888;
    else {
      rec t; double ua[21] = {0}, sum = 0;
      xdt_name(p);
      if (read_rec(p, &t)) for (int i = 0; i < t.n; i++) {
        int k; double a, b, c, u;
        if (sscanf(t.v[i], "%d %lf %lf %lf %lf", &k, &a, &b, &c, &u) == 5 && k >= 1 && k <= 20) ua[k] = u;
      }
      free_rec(&t);
      for (int i = 0; i < nlnk; i++) if (kvar_of(&lnk[i]) == 2 || kvar_of(&lnk[i]) == 10) *kopt2 = 666;
      if ((f = out("fld03.zzz"))) {
        fprintf(f, "%s\n%d\n", p, nlnk);
        for (int i = 0; i < nlnk; i++) {
          if (kvar_of(&lnk[i]) == 1) sum += num(&lnk[i], 3 + 5);
          fprintf(f, "%d,%g,%g,%d,%g,%g,0,0,0,0,0\n", i + 1, num(&lnk[i], 0), num(&lnk[i], 1), kvar_of(&lnk[i]), ua[i + 1], sum);
        }
        fclose(f);
      }
    }
  } else if (opt == 55) {
    load_model();
    model_report(55, num(&x, 1) == 2 ? "LAPRE1/HEC-1 file, Muskingum-Cunge channel routing" : "LAPRE1/HEC-1 file, Muskingum channel routing", &x);
  } else if (opt == 66) {
    load_model();
    model_report(66, "Converted to Muskingum links and instantaneous unit hydrographs", &x);
  }
  free_rec(&x);
}
