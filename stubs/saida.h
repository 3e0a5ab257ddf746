/* Shared by the printer stand-ins: each printer name or port is one file in the folder named by
   the environment variable SAIDA_IMPRESSORAS (default: the working folder). */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

static inline FILE *abrir_saida(const char *nome)
{
    char caminho[4096];
    const char *pasta = getenv("SAIDA_IMPRESSORAS");
    int n = snprintf(caminho, sizeof caminho, "%s/", pasta && *pasta ? pasta : ".");
    for (const char *c = nome; *c && n < (int)sizeof caminho - 1; c++)
        caminho[n++] = (*c == '/' || *c == '\\' || *c == ':') ? '_' : *c;
    caminho[n] = '\0';
    return fopen(caminho, "ab");
}

/* Mono hands "ANSI" strings over as UTF-8; a printer takes one byte a character (Latin-1). A text
   with its length given (caracteres >= 0) may hold NUL, as in the command ESC a 0. */
static inline void escrever_texto(FILE *f, const char *texto, long caracteres)
{
    const unsigned char *c = (const unsigned char *)texto;
    for (long i = 0; caracteres < 0 ? *c != 0 : i < caracteres; i++) {
        if ((c[0] & 0xE0) == 0xC0 && (c[1] & 0xC0) == 0x80) {
            fputc(((c[0] & 0x1F) << 6) | (c[1] & 0x3F), f);
            c += 2;
        } else
            fputc(*c++, f);
    }
}
