/* Stand-in for Windows' path handling, loaded with LD_PRELOAD: the program's paths such as
   C:\Taltedex_\Impressoes_\CupomPedidoIfood.txt use '\' as the separator, which Mono leaves in
   relative paths. Each file call below gets the path with '\' turned into '/' (a drive letter
   stays, as a folder under the working folder); mkdir also makes the missing parent folders of
   such a path, as .NET's Directory.CreateDirectory does on Windows. */
#define _GNU_SOURCE
#include <dirent.h>
#include <dlfcn.h>
#include <fcntl.h>
#include <limits.h>
#include <stdarg.h>
#include <stdio.h>
#include <string.h>
#include <sys/stat.h>
#include <sys/time.h>
#include <unistd.h>
#include <utime.h>

static const char *mapear(const char *caminho, char *copia)
{
    if (caminho == NULL || strchr(caminho, '\\') == NULL || strlen(caminho) >= PATH_MAX)
        return caminho;
    strcpy(copia, caminho);
    for (char *c = copia; *c; c++)
        if (*c == '\\')
            *c = '/';
    return copia;
}

#define REAL(nome) static __typeof__(nome) *real; if (!real) real = dlsym(RTLD_NEXT, #nome)
#define UM_CAMINHO(tipo, nome, params, args) \
    tipo nome params { char m[PATH_MAX]; REAL(nome); caminho = mapear(caminho, m); return real args; }

UM_CAMINHO(int, stat, (const char *caminho, struct stat *st), (caminho, st))
UM_CAMINHO(int, lstat, (const char *caminho, struct stat *st), (caminho, st))
UM_CAMINHO(int, stat64, (const char *caminho, struct stat64 *st), (caminho, st))
UM_CAMINHO(int, lstat64, (const char *caminho, struct stat64 *st), (caminho, st))
UM_CAMINHO(int, __xstat, (int v, const char *caminho, struct stat *st), (v, caminho, st))
UM_CAMINHO(int, __lxstat, (int v, const char *caminho, struct stat *st), (v, caminho, st))
UM_CAMINHO(int, __xstat64, (int v, const char *caminho, struct stat64 *st), (v, caminho, st))
UM_CAMINHO(int, __lxstat64, (int v, const char *caminho, struct stat64 *st), (v, caminho, st))
UM_CAMINHO(int, fstatat, (int d, const char *caminho, struct stat *st, int f), (d, caminho, st, f))
UM_CAMINHO(int, fstatat64, (int d, const char *caminho, struct stat64 *st, int f), (d, caminho, st, f))
UM_CAMINHO(int, access, (const char *caminho, int modo), (caminho, modo))
UM_CAMINHO(int, unlink, (const char *caminho), (caminho))
UM_CAMINHO(int, rmdir, (const char *caminho), (caminho))
UM_CAMINHO(int, chmod, (const char *caminho, mode_t modo), (caminho, modo))
UM_CAMINHO(int, utime, (const char *caminho, const struct utimbuf *t), (caminho, t))
UM_CAMINHO(int, utimes, (const char *caminho, const struct timeval t[2]), (caminho, t))
UM_CAMINHO(int, utimensat, (int d, const char *caminho, const struct timespec t[2], int f), (d, caminho, t, f))
UM_CAMINHO(DIR *, opendir, (const char *caminho), (caminho))
UM_CAMINHO(FILE *, fopen, (const char *caminho, const char *modo), (caminho, modo))
UM_CAMINHO(FILE *, fopen64, (const char *caminho, const char *modo), (caminho, modo))
UM_CAMINHO(char *, realpath, (const char *caminho, char *saida), (caminho, saida))

#define ABRIR(nome, params, args) \
    int nome params { char m[PATH_MAX]; mode_t modo = 0; REAL(nome); \
        if (flags & O_CREAT) { va_list ap; va_start(ap, flags); modo = va_arg(ap, mode_t); va_end(ap); } \
        caminho = mapear(caminho, m); return real args; }

ABRIR(open, (const char *caminho, int flags, ...), (caminho, flags, modo))
ABRIR(open64, (const char *caminho, int flags, ...), (caminho, flags, modo))
ABRIR(openat, (int d, const char *caminho, int flags, ...), (d, caminho, flags, modo))
ABRIR(openat64, (int d, const char *caminho, int flags, ...), (d, caminho, flags, modo))

int rename(const char *origem, const char *destino)
{
    char m1[PATH_MAX], m2[PATH_MAX];
    REAL(rename);
    return real(mapear(origem, m1), mapear(destino, m2));
}

int mkdir(const char *caminho, mode_t modo)
{
    char m[PATH_MAX];
    REAL(mkdir);
    const char *mapeado = mapear(caminho, m);
    if (mapeado == m)
        for (char *c = m + 1; *c; c++)
            if (*c == '/') {
                *c = '\0';
                real(m, modo);
                *c = '/';
            }
    return real(mapeado, modo);
}
