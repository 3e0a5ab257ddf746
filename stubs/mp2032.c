/* Stand-in for the Bematech printer driver MP2032.dll, the members that fn2032 declares. The port
   opened by IniciaPorta (USB, COMn, LPTn or the IP typed for ETHERNET; there is no network) is a
   file in the output folder (saida.h), and each call writes the ESC/POS bytes the printer would
   take. Success is 1; a call with no port open, a missing file or one that is not a BMP gives 0. */
#include "saida.h"

static FILE *porta;
static int barras_margem;

static void bytes(int n, ...)
{
    __builtin_va_list ap;
    __builtin_va_start(ap, n);
    while (n-- > 0) fputc(__builtin_va_arg(ap, int), porta);
    __builtin_va_end(ap);
}

int IniciaPorta(const char *nome)
{
    if (porta) fclose(porta);
    porta = nome && *nome ? abrir_saida(nome) : NULL;
    if (porta) setvbuf(porta, NULL, _IONBF, 0);
    return porta != NULL;
}

int FechaPorta(void)
{
    if (!porta) return 0;
    fclose(porta);
    porta = NULL;
    return 1;
}

int ConfiguraModeloImpressora(int modelo)
{
    return modelo == 0 || modelo == 1 || modelo == 5 || modelo == 7 || modelo == 8;
}

int BematechTX(const char *texto)
{
    if (!porta) return 0;
    escrever_texto(porta, texto, -1);
    return 1;
}

int ComandoTX(const char *comando, int tamanho)
{
    if (!porta) return 0;
    escrever_texto(porta, comando, tamanho);
    return 1;
}

/* Font 1 condensed, 2 normal, 3 elite; then italic, underline, expanded, emphasized on or off. */
int FormataTX(const char *texto, int letra, int italico, int sublinhado, int expandido, int enfatizado)
{
    if (!porta) return 0;
    if (letra == 1) bytes(1, 15); else bytes(2, 27, letra == 3 ? 77 : 80);
    bytes(2, 27, italico ? 52 : 53);
    bytes(3, 27, 45, sublinhado ? 1 : 0);
    bytes(3, 27, 87, expandido ? 1 : 0);
    bytes(2, 27, enfatizado ? 69 : 70);
    escrever_texto(porta, texto, -1);
    bytes(12, 18, 27, 80, 27, 53, 27, 45, 0, 27, 87, 0, 27);
    bytes(1, 70);
    return 1;
}

int AcionaGuilhotina(int modo)
{
    if (!porta) return 0;
    bytes(2, 27, modo == 1 ? 119 : 109);
    return 1;
}

/* GS h height, GS w bar width, GS H text position, GS f font; the margin goes before each code. */
int ConfiguraCodigoBarras(int altura, int largura, int posicao, int fonte, int margem)
{
    if (!porta) return 0;
    bytes(12, 29, 104, altura, 29, 119, largura + 2, 29, 72, posicao, 29, 102, fonte);
    barras_margem = margem;
    return 1;
}

static int codigo_barras(int tipo, const char *codigo)
{
    if (!porta || !codigo || !*codigo) return 0;
    bytes(4, 29, 107, tipo, (int)strlen(codigo));
    fputs(codigo, porta);
    bytes(1, 10);
    return 1;
}

#define BARRAS(nome, tipo) \
    int ImprimeCodigoBarras##nome(const char *codigo) { if (porta) bytes(3, 29, 76, barras_margem); return codigo_barras(tipo, codigo); }
BARRAS(UPCA, 65) BARRAS(UPCE, 66) BARRAS(EAN13, 67) BARRAS(EAN8, 68) BARRAS(CODE39, 69)
BARRAS(ITF, 70) BARRAS(CODABAR, 71) BARRAS(CODE93, 72) BARRAS(CODE128, 73) BARRAS(ISBN, 21)
BARRAS(MSI, 22) BARRAS(PLESSEY, 23)

/* GS ( k with cn 48 (PDF417) or 49 (QR code): settings, store the data, print it. */
static void simbolo_2d(int cn, int funcao_dados, const char *codigo)
{
    int n = (int)strlen(codigo) + 3;
    bytes(8, 29, 40, 107, n % 256, n / 256, cn, funcao_dados, 48);
    fputs(codigo, porta);
    bytes(8, 29, 40, 107, 3, 0, cn, funcao_dados + 1, 48);
}

int ImprimeCodigoBarrasPDF417(int correcao, int altura, int largura, int colunas, const char *codigo)
{
    if (!porta || !codigo || !*codigo) return 0;
    bytes(8, 29, 40, 107, 3, 0, 48, 65, colunas);
    bytes(8, 29, 40, 107, 3, 0, 48, 67, largura);
    bytes(8, 29, 40, 107, 3, 0, 48, 68, altura);
    bytes(9, 29, 40, 107, 4, 0, 48, 69, 48, 48 + correcao);
    simbolo_2d(48, 80, codigo);
    return 1;
}

int ImprimeCodigoQRCODE(int correcao, int modulo, int tipo, int versao, int modo, const char *codigo)
{
    (void)tipo; (void)versao; (void)modo;
    if (!porta || !codigo || !*codigo) return 0;
    bytes(8, 29, 40, 107, 3, 0, 49, 67, modulo);
    bytes(8, 29, 40, 107, 3, 0, 49, 69, 48 + correcao);
    simbolo_2d(49, 80, codigo);
    return 1;
}

/* Reads a BMP of 1, 24 or 32 bits a pixel into a raster of dark dots, one byte a pixel. */
static unsigned char *ler_bmp(const char *arquivo, int *largura, int *altura)
{
    FILE *f = fopen(arquivo, "rb");
    unsigned char cab[54];
    unsigned char *pontos = NULL;
    if (!f) return NULL;
    if (fread(cab, 1, 54, f) == 54 && cab[0] == 'B' && cab[1] == 'M') {
        long inicio = cab[10] | cab[11] << 8 | cab[12] << 16 | (long)cab[13] << 24;
        int w = cab[18] | cab[19] << 8, h = cab[22] | cab[23] << 8, bits = cab[28];
        int linha = ((w * bits + 31) / 32) * 4;
        unsigned char *dados = malloc((size_t)linha * h);
        if (w > 0 && h > 0 && (bits == 1 || bits == 24 || bits == 32) && dados
            && fseek(f, inicio, SEEK_SET) == 0 && fread(dados, 1, (size_t)linha * h, f) == (size_t)linha * h) {
            pontos = malloc((size_t)w * h);
            for (int y = 0; y < h; y++)
                for (int x = 0; x < w; x++) {
                    unsigned char *l = dados + (size_t)(h - 1 - y) * linha;
                    int escuro = bits == 1 ? !((l[x / 8] >> (7 - x % 8)) & 1)
                                           : l[x * bits / 8] + l[x * bits / 8 + 1] + l[x * bits / 8 + 2] < 384;
                    pontos[(size_t)y * w + x] = (unsigned char)escuro;
                }
            *largura = w;
            *altura = h;
        }
        free(dados);
    }
    fclose(f);
    return pontos;
}

/* GS v 0 with the picture turned by angulo (0, 90, 180 or 270) and scaled by escala_x / escala_y
   percent (the screen's boxes start at 100, the picture's own size). */
static int imprimir_bmp(const char *arquivo, int escala_x, int escala_y, int angulo)
{
    int w, h;
    unsigned char *p;
    if (!porta || !(p = ler_bmp(arquivo, &w, &h))) return 0;
    int virado = angulo == 90 || angulo == 270;
    int sw = (virado ? h : w) * (escala_x > 0 ? escala_x : 100) / 100, sh = (virado ? w : h) * (escala_y > 0 ? escala_y : 100) / 100;
    int bw = (sw + 7) / 8;
    bytes(8, 29, 118, 48, 0, bw % 256, bw / 256, sh % 256, sh / 256);
    for (int y = 0; y < sh; y++)
        for (int xb = 0; xb < bw; xb++) {
            int valor = 0;
            for (int b = 0; b < 8; b++) {
                int x = xb * 8 + b, ox, oy;
                if (x >= sw) continue;
                int tx = x * (virado ? h : w) / sw, ty = y * (virado ? w : h) / sh;
                if (angulo == 90) { ox = ty; oy = h - 1 - tx; }
                else if (angulo == 180) { ox = w - 1 - tx; oy = h - 1 - ty; }
                else if (angulo == 270) { ox = w - 1 - ty; oy = tx; }
                else { ox = tx; oy = ty; }
                if (p[(size_t)oy * w + ox]) valor |= 0x80 >> b;
            }
            fputc(valor, porta);
        }
    free(p);
    return 1;
}

int ImprimeBitmap(const char *arquivo, int modo)
{
    return imprimir_bmp(arquivo, 100, 100, modo == 1 ? 90 : 0);
}

int ImprimeBmpEspecial(const char *arquivo, int escala_x, int escala_y, int angulo)
{
    return imprimir_bmp(arquivo, escala_x, escala_y, angulo);
}

int PrintFile(const char *arquivo)
{
    FILE *f;
    int c;
    if (!porta || !(f = fopen(arquivo, "rb"))) return 0;
    while ((c = fgetc(f)) != EOF) fputc(c, porta);
    fclose(f);
    return 1;
}
